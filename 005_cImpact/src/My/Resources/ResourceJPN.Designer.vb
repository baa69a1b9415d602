Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Class ResourceJPN

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Friend Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("cImpact.ResourceJPN", GetType(ResourceJPN).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized string similar to クローズドフェース.
        '''</summary>
        Friend Shared ReadOnly Property ClubFaceClosed() As String
            Get
                Return ResourceManager.GetString("ClubFaceClosed", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to オープンフェース.
        '''</summary>
        Friend Shared ReadOnly Property ClubFaceOpen() As String
            Get
                Return ResourceManager.GetString("ClubFaceOpen", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to スクエア.
        '''</summary>
        Friend Shared ReadOnly Property ClubFaceSquare() As String
            Get
                Return ResourceManager.GetString("ClubFaceSquare", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ダウン.
        '''</summary>
        Friend Shared ReadOnly Property down() As String
            Get
                Return ResourceManager.GetString("down", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to インサイドアウト.
        '''</summary>
        Friend Shared ReadOnly Property InSideToOut() As String
            Get
                Return ResourceManager.GetString("InSideToOut", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to アウトサイドイン.
        '''</summary>
        Friend Shared ReadOnly Property OutSideToIn() As String
            Get
                Return ResourceManager.GetString("OutSideToIn", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to プル.
        '''</summary>
        Friend Shared ReadOnly Property Pull() As String
            Get
                Return ResourceManager.GetString("Pull", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to プッシュ.
        '''</summary>
        Friend Shared ReadOnly Property Push() As String
            Get
                Return ResourceManager.GetString("Push", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ストレート.
        '''</summary>
        Friend Shared ReadOnly Property Straight() As String
            Get
                Return ResourceManager.GetString("Straight", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to アップ.
        '''</summary>
        Friend Shared ReadOnly Property up() As String
            Get
                Return ResourceManager.GetString("up", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
