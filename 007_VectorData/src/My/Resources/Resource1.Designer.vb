Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class Resource1
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("VectorData.Resource1", GetType(Resource1).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ball edge quality is low..
        '''</summary>
        Friend Shared ReadOnly Property Ball_edge_quality_low() As String
            Get
                Return ResourceManager.GetString("Ball_edge_quality_low", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ball moved too far from tee. Data may be unreliable..
        '''</summary>
        Friend Shared ReadOnly Property Ball_to_far() As String
            Get
                Return ResourceManager.GetString("Ball_to_far", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ball too close to sensor..
        '''</summary>
        Friend Shared ReadOnly Property Ball_too_close() As String
            Get
                Return ResourceManager.GetString("Ball_too_close", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ball too far from the sensor. Data may be unreliable..
        '''</summary>
        Friend Shared ReadOnly Property Ball_too_far() As String
            Get
                Return ResourceManager.GetString("Ball_too_far", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check ball speed. It may be unrealistic..
        '''</summary>
        Friend Shared ReadOnly Property Check_ball_speed() As String
            Get
                Return ResourceManager.GetString("Check_ball_speed", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check contrast..
        '''</summary>
        Friend Shared ReadOnly Property Check_contrast() As String
            Get
                Return ResourceManager.GetString("Check_contrast", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check launch angle. It may be unrealistic..
        '''</summary>
        Friend Shared ReadOnly Property Check_Launch_angle() As String
            Get
                Return ResourceManager.GetString("Check_Launch_angle", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check side angle. It may be unrealistic..
        '''</summary>
        Friend Shared ReadOnly Property Check_side_angle() As String
            Get
                Return ResourceManager.GetString("Check_side_angle", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Uneven illumination.
        '''</summary>
        Friend Shared ReadOnly Property Uneven_illumination() As String
            Get
                Return ResourceManager.GetString("Uneven_illumination", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
