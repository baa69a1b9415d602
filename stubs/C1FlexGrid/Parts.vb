' Stand-in for C1.Win.C1FlexGrid (a commercial grid that can't be had): the rows, columns, cell styles, tree nodes
' and settings that the C1FlexGrid control in C1FlexGrid.vb is made of.
Imports System.Text.RegularExpressions

Public Enum AggregateEnum
    Average
    Std
End Enum
Public Enum AllowDraggingEnum
    None
End Enum
Public Enum AllowResizingEnum
    None
End Enum
Public Enum AllowSortingEnum
    None
End Enum
Public Enum FocusRectEnum
    None
End Enum
Public Enum HighLightEnum
    WithFocus
    Never
End Enum
Public Enum KeyActionEnum
    None
End Enum
Public Enum SelectionModeEnum
    Row
End Enum
Public Enum FileFormatEnum
    TextTab
End Enum
<Flags()> Public Enum FileFlags
    None = 0
    IncludeFixedCells = 1
End Enum

Namespace Util.BaseControls
    Public Enum BorderStyleEnum
        None
    End Enum
End Namespace

Public Class RowColEventArgs
    Inherits EventArgs
    Public ReadOnly Row, Col As Integer
    Public Sub New(ByVal row As Integer, ByVal col As Integer)
        Me.Row = row
        Me.Col = col
    End Sub
End Class

''' <summary>Style = 0 draws no grid line around the cell; any other value draws it in Color.</summary>
Public Class CellBorder
    Public Property Color As Color = Color.Empty
    Public Property Style As Integer = 1
End Class

''' <summary>Colours left Empty fall back to the grid's Fixed/Subtotal/Normal style, then to the grid's own.</summary>
Public Class CellStyle
    Public ReadOnly Property Name As String
    Public Property BackColor As Color = Color.Empty
    Public Property ForeColor As Color = Color.Empty
    Public ReadOnly Property Border As New CellBorder
    Friend Sub New(ByVal name As String)
        Me.Name = name
    End Sub
End Class

''' <summary>
''' Named styles. The definition string lists them as Name{Key:Value;...}, e.g.
''' "Normal{BackColor:Black;ForeColor:White;}Fixed{BackColor:29, 29, 29;}"; keys BackColor, ForeColor,
''' BorderColor, BorderStyle; colours as names, "r, g, b" or #RRGGBB. The grid paints with Normal, Fixed (header row
''' and fixed columns), Subtotal (node rows) and Highlight (selected rows) where they are defined.
''' </summary>
Public Class CellStyleCollection
    Private ReadOnly named As New Dictionary(Of String, CellStyle)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(ByVal definition As String)
        For Each m As Match In Regex.Matches(definition, "(\w+)\{([^}]*)\}")
            Dim s As CellStyle = Add(m.Groups(1).Value)
            For Each kv As Match In Regex.Matches(m.Groups(2).Value, "(\w+):([^;]*);")
                Dim v As String = kv.Groups(2).Value.Trim()
                Select Case kv.Groups(1).Value
                    Case "BackColor" : s.BackColor = ToColor(v)
                    Case "ForeColor" : s.ForeColor = ToColor(v)
                    Case "BorderColor" : s.Border.Color = ToColor(v)
                    Case "BorderStyle" : s.Border.Style = CInt(v)
                End Select
            Next
        Next
    End Sub

    Private Shared Function ToColor(ByVal text As String) As Color
        Return CType(New ColorConverter().ConvertFromInvariantString(text), Color)
    End Function

    ''' <summary>Adding a name that is there already gives the style of that name.</summary>
    Public Function Add(ByVal name As String) As CellStyle
        If Not named.ContainsKey(name) Then named(name) = New CellStyle(name)
        Return named(name)
    End Function

    Friend Function Find(ByVal name As String) As CellStyle
        Dim s As CellStyle = Nothing
        named.TryGetValue(name, s)
        Return s
    End Function
End Class

Public Class Column
    Friend ReadOnly Grid As C1FlexGrid
    Friend Name As String = ""
    Friend Width As Integer = -1
    Friend Format As String = ""
    Friend Sub New(ByVal grid As C1FlexGrid)
        Me.Grid = grid
    End Sub

    Public ReadOnly Property Index As Integer
        Get
            Return Grid.Cols.List.IndexOf(Me)
        End Get
    End Property

    ''' <summary>Moves the column, with its cells, to position index; the columns between shift by one.</summary>
    Public Sub Move(ByVal index As Integer)
        Grid.Cols.List.Remove(Me)
        Grid.Cols.List.Insert(index, Me)
        Grid.Invalidate()
    End Sub
End Class

Public Class ColumnCollection
    Private ReadOnly grid As C1FlexGrid
    Friend ReadOnly List As New List(Of Column)
    Private mFixed As Integer
    Friend Sub New(ByVal grid As C1FlexGrid)
        Me.grid = grid
    End Sub

    Public Property Count As Integer
        Get
            Return List.Count
        End Get
        Set(ByVal value As Integer)
            While List.Count < value
                List.Add(New Column(grid))
            End While
            If List.Count > value Then List.RemoveRange(value, List.Count - value)
            grid.Changed()
        End Set
    End Property

    Public Property Fixed As Integer
        Get
            Return mFixed
        End Get
        Set(ByVal value As Integer)
            mFixed = value
            grid.Invalidate()
        End Set
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As Column
        Get
            Return List(index)
        End Get
    End Property

    ''' <summary>Names match without regard to case; an unknown name is an error.</summary>
    Default Public ReadOnly Property Item(ByVal name As String) As Column
        Get
            Dim c As Column = List.Find(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
            If c Is Nothing Then Throw New ArgumentException("No column named " & name)
            Return c
        End Get
    End Property
End Class

''' <summary>A row keeps its cells by column, so moving a column moves its cells.</summary>
Public Class Row
    Friend ReadOnly Grid As C1FlexGrid
    Friend ReadOnly Data As New Dictionary(Of Column, Object)
    Friend ReadOnly Style As New Dictionary(Of Column, CellStyle)
    Friend mNode As Node
    Private mHeight As Integer = -1
    Friend Sub New(ByVal grid As C1FlexGrid)
        Me.Grid = grid
    End Sub

    Public Property Height As Integer
        Get
            Return If(mHeight < 0, Grid.Font.Height + 4, mHeight)
        End Get
        Set(ByVal value As Integer)
            mHeight = value
            Grid.Changed()
        End Set
    End Property

    Public ReadOnly Property IsNode As Boolean
        Get
            Return mNode IsNot Nothing
        End Get
    End Property

    Public ReadOnly Property Node As Node
        Get
            Return mNode
        End Get
    End Property
End Class

''' <summary>A Subtotal node row; Collapsed hides the data rows of its group (the rows below it up to the next node).</summary>
Public Class Node
    Private ReadOnly grid As C1FlexGrid
    Private mCollapsed As Boolean
    Friend Sub New(ByVal grid As C1FlexGrid)
        Me.grid = grid
    End Sub

    Public Property Collapsed As Boolean
        Get
            Return mCollapsed
        End Get
        Set(ByVal value As Boolean)
            mCollapsed = value
            grid.Changed()
        End Set
    End Property
End Class

Public Class RowCollection
    Private ReadOnly grid As C1FlexGrid
    Friend ReadOnly List As New List(Of Row)
    Friend Sub New(ByVal grid As C1FlexGrid)
        Me.grid = grid
    End Sub

    Public Property Count As Integer
        Get
            Return List.Count
        End Get
        Set(ByVal value As Integer)
            While List.Count < value
                List.Add(New Row(grid))
            End While
            If List.Count > value Then List.RemoveRange(value, List.Count - value)
            grid.Changed()
        End Set
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As Row
        Get
            Return List(index)
        End Get
    End Property
End Class

''' <summary>Column: the column that shows a node row's caption. LineColor is accepted.</summary>
Public Class GridTree
    Public Property Column As Integer
    Public Property LineColor As Color
End Class
