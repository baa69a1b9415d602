' Stand-in for C1.Win.C1FlexGrid.C1FlexGrid (a commercial grid control that can't be had): a small working grid.
' Cells hold values by row and column (index or name); row 0 is the header row with the captions. It paints
' cells with their styles, scrolls rows that don't fit, selects the row under a click, keeps Subtotal node rows
' above groups of rows, and saves as tab-separated text or as an Excel workbook.
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Public Class C1FlexGrid
    Inherits Control
    Implements ISupportInitialize

    Public Event CellChanged(ByVal sender As Object, ByVal e As RowColEventArgs)

    Public ReadOnly Property Rows As RowCollection
    Public ReadOnly Property Cols As ColumnCollection
    Public ReadOnly Property Tree As New GridTree
    Public Property AllowEditing As Boolean = True
    Public Property AllowDragging As AllowDraggingEnum
    Public Property AllowResizing As AllowResizingEnum
    Public Property AllowSorting As AllowSortingEnum
    Public Property FocusRect As FocusRectEnum
    Public Property HighLight As HighLightEnum
    Public Property KeyActionEnter As KeyActionEnum
    Public Property SelectionMode As SelectionModeEnum
    Public Property ShowSort As Boolean = True
    Public Property BorderStyle As Util.BaseControls.BorderStyleEnum
    Private mStyles As New CellStyleCollection("")
    Private mColumnInfo As String = ""
    Private defaultWidth As Integer = 60
    Private mRow, mCol, mRowSel As Integer
    Private mScrollBars As ScrollBars = ScrollBars.Both
    Private ReadOnly vs As New VScrollBar With {.Dock = DockStyle.Right, .Visible = False}

    Public Sub New()
        Rows = New RowCollection(Me)
        Cols = New ColumnCollection(Me)
        Rows.Count = 1
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
        Controls.Add(vs)
        AddHandler vs.ValueChanged, Sub() Invalidate()
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        Changed()
    End Sub

    Public Property Styles As CellStyleCollection
        Get
            Return mStyles
        End Get
        Set(ByVal value As CellStyleCollection)
            mStyles = value
            Invalidate()
        End Set
    End Property

    Public Property ScrollBars As ScrollBars
        Get
            Return mScrollBars
        End Get
        Set(ByVal value As ScrollBars)
            mScrollBars = value
            Changed()
        End Set
    End Property

    ''' <summary>
    ''' "count,fixed,0,0,0,defaultWidth,Columns:" then one entry per column, index{Key:Value;...}, keys Name, Caption
    ''' (in quotes), Width and Format (a .NET format string for the shown value, in quotes). The caption goes into row 0.
    ''' </summary>
    Public Property ColumnInfo As String
        Get
            Return mColumnInfo
        End Get
        Set(ByVal value As String)
            mColumnInfo = value
            Dim head() As String = value.Substring(0, value.IndexOf("Columns:")).Split(","c)
            Cols.Count = CInt(head(0))
            Cols.Fixed = CInt(head(1))
            defaultWidth = CInt(head(5))
            For Each m As Match In Regex.Matches(value, "(\d+)\{([^}]*)\}")
                Dim c As Column = Cols(CInt(m.Groups(1).Value))
                For Each kv As Match In Regex.Matches(m.Groups(2).Value, "(\w+):(""([^""]*)""|[^;]*);")
                    Dim v As String = If(kv.Groups(3).Success, kv.Groups(3).Value, kv.Groups(2).Value)
                    Select Case kv.Groups(1).Value
                        Case "Name" : c.Name = v
                        Case "Caption" : Rows(0).Data(c) = v
                        Case "Width" : c.Width = CInt(v)
                        Case "Format" : c.Format = v
                    End Select
                Next
            Next
            Changed()
        End Set
    End Property

    Public Function GetData(ByVal row As Integer, ByVal col As Integer) As Object
        Return Cell(Rows(row), Cols(col))
    End Function

    Public Function GetData(ByVal row As Integer, ByVal colName As String) As Object
        Return Cell(Rows(row), Cols(colName))
    End Function

    ''' <summary>The cell's text as the grid shows it: the value in its column's Format.</summary>
    Public Function GetDataDisplay(ByVal row As Integer, ByVal col As Integer) As String
        Dim v As Object = GetData(row, col)
        Return If(Cols(col).Format <> "" AndAlso TypeOf v Is IFormattable, DirectCast(v, IFormattable).ToString(Cols(col).Format, Nothing), CStr(v))
    End Function

    Private Shared Function Cell(ByVal r As Row, ByVal c As Column) As Object
        Dim v As Object = Nothing
        r.Data.TryGetValue(c, v)
        Return v
    End Function

    Public Sub SetData(ByVal row As Integer, ByVal col As Integer, ByVal value As Object, Optional ByVal coerce As Boolean = True)
        Rows(row).Data(Cols(col)) = value
        Invalidate()
        RaiseEvent CellChanged(Me, New RowColEventArgs(row, col))
    End Sub

    Public Sub SetData(ByVal row As Integer, ByVal colName As String, ByVal value As Object, Optional ByVal coerce As Boolean = True)
        SetData(row, Cols(colName).Index, value, coerce)
    End Sub

    Public Sub SetCellStyle(ByVal row As Integer, ByVal col As Integer, ByVal style As CellStyle)
        Rows(row).Style(Cols(col)) = style
        Invalidate()
    End Sub

    ''' <summary>The style set on the cell, or Nothing.</summary>
    Public Function GetCellStyle(ByVal row As Integer, ByVal col As Integer) As CellStyle
        Dim s As CellStyle = Nothing
        Rows(row).Style.TryGetValue(Cols(col), s)
        Return s
    End Function

    Public Sub RemoveItem(ByVal row As Integer)
        Rows.List.RemoveAt(row)
        Changed()
    End Sub

    ''' <summary>The current row; setting it also ends the selection there.</summary>
    Public Property Row As Integer
        Get
            Return mRow
        End Get
        Set(ByVal value As Integer)
            mRow = value
            mRowSel = value
            Invalidate()
        End Set
    End Property

    Public Property Col As Integer
        Get
            Return mCol
        End Get
        Set(ByVal value As Integer)
            mCol = value
            Invalidate()
        End Set
    End Property

    ''' <summary>The row where the selection ends; rows Row to RowSel are selected.</summary>
    Public Property RowSel As Integer
        Get
            Return mRowSel
        End Get
        Set(ByVal value As Integer)
            mRowSel = value
            Invalidate()
        End Set
    End Property

    ''' <summary>The first scrollable row shown under the header row.</summary>
    Public Property TopRow As Integer
        Get
            Dim shown As List(Of Integer) = ShownRows()
            Return If(shown.Count = 0, 1, shown(vs.Value))
        End Get
        Set(ByVal value As Integer)
            Dim i As Integer = ShownRows().IndexOf(value)
            If i >= 0 Then vs.Value = Math.Min(i, vs.Maximum - vs.LargeChange + 1)
        End Set
    End Property

    ''' <summary>Makes (row, col) the current cell and the selection, and scrolls the row into view.</summary>
    Public Overloads Sub [Select](ByVal row As Integer, ByVal col As Integer)
        Me.Row = row
        Me.Col = col
        Dim i As Integer = ShownRows().IndexOf(row)
        If i >= 0 AndAlso i < vs.Value Then vs.Value = i
        If i >= vs.Value + vs.LargeChange Then vs.Value = Math.Min(i - vs.LargeChange + 1, vs.Maximum - vs.LargeChange + 1)
    End Sub

    ''' <summary>
    ''' Consecutive data rows with equal values in columns groupFrom to groupTo form a group. Each group gets one node
    ''' row above it (the node right above it is kept, with its cells and Collapsed; other node rows go), whose cell in
    ''' Tree.Column holds caption with {0} the group's value and whose cell in column totalOn holds the average or the
    ''' (sample) standard deviation of that column over the group's data rows. Node rows are never counted in. There is
    ''' one level of nodes: level is accepted.
    ''' </summary>
    Public Sub Subtotal(ByVal aggregate As AggregateEnum, ByVal level As Integer, ByVal groupFrom As Integer, ByVal groupTo As Integer, ByVal totalOn As Integer, ByVal caption As String)
        Dim result As New List(Of Row) From {Rows(0)}
        Dim groups As New Dictionary(Of Row, List(Of Double))
        Dim waiting As Row = Nothing, node As Row = Nothing
        Dim key As String = Nothing
        For Each r As Row In Rows.List.Skip(1)
            If r.IsNode Then
                waiting = r
                Continue For
            End If
            Dim k As String = String.Join(vbTab, Enumerable.Range(groupFrom, groupTo - groupFrom + 1).Select(Function(c) CStr(Cell(r, Cols(c)))))
            If node Is Nothing OrElse k <> key Then
                node = If(waiting, New Row(Me) With {.mNode = New Node(Me)})
                node.Data(Cols(Tree.Column)) = String.Format(caption, Cell(r, Cols(groupFrom)))
                groups(node) = New List(Of Double)
                result.Add(node)
                key = k
            End If
            waiting = Nothing
            result.Add(r)
            Dim v As Object = Cell(r, Cols(totalOn))
            If v IsNot Nothing AndAlso IsNumeric(v) Then groups(node).Add(CDbl(v))
        Next
        For Each g As KeyValuePair(Of Row, List(Of Double)) In groups
            Dim n As Integer = g.Value.Count, value As Object = Nothing
            If n > 0 Then
                Dim mean As Double = g.Value.Average()
                value = If(aggregate = AggregateEnum.Average, mean, If(n < 2, 0, Math.Sqrt(g.Value.Sum(Function(x) (x - mean) ^ 2) / (n - 1))))
            End If
            g.Key.Data(Cols(totalOn)) = value
        Next
        Rows.List.Clear()
        Rows.List.AddRange(result)
        Changed()
    End Sub

    ''' <summary>Tab-separated text, one line per row; line breaks inside a cell become spaces.</summary>
    Public Sub SaveGrid(ByVal fileName As String, ByVal format As FileFormatEnum, ByVal flags As FileFlags)
        IO.File.WriteAllText(fileName, String.Join("", Table(flags).Select(Function(line) String.Join(vbTab, line.Select(Function(v) Regex.Replace(Convert.ToString(v), "\r?\n", " "))) & vbCrLf)))
    End Sub

    ''' <summary>A real Excel workbook (.xls, written by NPOI) with one sheet of the cells; numbers stay numbers.</summary>
    Public Sub SaveExcel(ByVal fileName As String, ByVal sheetName As String, ByVal flags As FileFlags)
        Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook()
        Dim sheet As NPOI.SS.UserModel.ISheet = book.CreateSheet(sheetName)
        Dim y As Integer = 0
        For Each line As Object() In Table(flags)
            Dim cells As NPOI.SS.UserModel.IRow = sheet.CreateRow(y)
            y += 1
            For x As Integer = 0 To line.Length - 1
                If IsNumeric(line(x)) AndAlso Not TypeOf line(x) Is String Then
                    cells.CreateCell(x).SetCellValue(CDbl(line(x)))
                ElseIf line(x) IsNot Nothing Then
                    cells.CreateCell(x).SetCellValue(CStr(line(x)).Replace(vbCr, ""))
                End If
            Next
        Next
        Using file As New IO.FileStream(fileName, IO.FileMode.Create)
            book.Write(file)
        End Using
    End Sub

    ''' <summary>The cells to save: every row and column, less the header row and fixed columns unless flags include them.</summary>
    Private Function Table(ByVal flags As FileFlags) As IEnumerable(Of Object())
        Dim first As Integer = If(flags.HasFlag(FileFlags.IncludeFixedCells), 0, 1)
        Dim firstCol As Integer = If(first = 0, 0, Cols.Fixed)
        Return Rows.List.Skip(first).Select(Function(r) Cols.List.Skip(firstCol).Select(Function(c) Cell(r, c)).ToArray())
    End Function

    ''' <summary>Rows and collections call this when rows, heights, nodes or columns change.</summary>
    Friend Sub Changed()
        Dim shown As List(Of Integer) = ShownRows()
        Dim room As Integer = ClientSize.Height - If(Rows.Count > 0, Rows(0).Height, 0)
        Dim fit As Integer = 0
        For i As Integer = shown.Count - 1 To 0 Step -1
            room -= Rows(shown(i)).Height
            If room < 0 Then Exit For
            fit += 1
        Next
        Dim top As Integer = Math.Max(0, Math.Min(vs.Value, shown.Count - fit))
        vs.Visible = fit < shown.Count AndAlso (mScrollBars And ScrollBars.Vertical) <> 0
        vs.Value = 0
        vs.Maximum = Math.Max(0, shown.Count - 1)
        vs.LargeChange = Math.Max(1, fit)
        vs.Value = If(vs.Visible, top, 0)
        Invalidate()
    End Sub

    ''' <summary>The rows below the header that are not hidden by a collapsed node above them.</summary>
    Private Function ShownRows() As List(Of Integer)
        Dim shown As New List(Of Integer)
        Dim hidden As Boolean = False
        For i As Integer = 1 To Rows.Count - 1
            If Rows(i).IsNode Then hidden = Rows(i).Node.Collapsed
            If Rows(i).IsNode OrElse Not hidden Then shown.Add(i)
        Next
        Return shown
    End Function

    ''' <summary>The rows on screen with their top and height: the header row, then the rows from TopRow on.</summary>
    Private Function Lines() As List(Of Rectangle)
        Dim result As New List(Of Rectangle)
        Dim y As Integer = 0
        For Each r As Integer In {0}.Concat(ShownRows().Skip(vs.Value))
            If r >= Rows.Count OrElse y >= ClientSize.Height Then Exit For
            result.Add(New Rectangle(r, y, 0, Rows(r).Height))
            y += Rows(r).Height
        Next
        Return result
    End Function

    Private Function ColWidth(ByVal c As Column) As Integer
        Return If(c.Width < 0, defaultWidth, c.Width)
    End Function

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        Changed()
    End Sub

    Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
        MyBase.OnMouseWheel(e)
        If vs.Visible Then vs.Value = Math.Max(0, Math.Min(vs.Value - Math.Sign(e.Delta) * 3, vs.Maximum - vs.LargeChange + 1))
    End Sub

    ''' <summary>The row and the column under the mouse pointer, -1 where there is none.</summary>
    Public ReadOnly Property MouseRow As Integer = -1
    Public ReadOnly Property MouseCol As Integer = -1

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        HitTest(e)
        MyBase.OnMouseMove(e)
    End Sub

    Private Sub HitTest(ByVal e As MouseEventArgs)
        Dim line As Rectangle = Lines().Find(Function(l) e.Y >= l.Y AndAlso e.Y < l.Y + l.Height)
        _MouseRow = If(line.Height > 0, line.X, -1)
        _MouseCol = -1
        Dim x As Integer = 0
        For c As Integer = 0 To Cols.Count - 1
            x += ColWidth(Cols(c))
            If e.X < x Then
                _MouseCol = c
                Exit For
            End If
        Next
    End Sub

    ''' <summary>A press on a cell below the header selects its row and column (MouseDown sees them); Click follows.</summary>
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        Focus()
        HitTest(e)
        If MouseRow > 0 AndAlso MouseCol >= 0 Then [Select](MouseRow, MouseCol)
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(BackColor)
        Dim normal As CellStyle = mStyles.Find("Normal")
        For Each line As Rectangle In Lines()
            Dim r As Row = Rows(line.X)
            Dim x As Integer = 0
            Dim selected As Boolean = line.X > 0 AndAlso line.X >= Math.Min(mRow, mRowSel) AndAlso line.X <= Math.Max(mRow, mRowSel) AndAlso
                (HighLight = HighLightEnum.WithFocus AndAlso Focused)
            For Each c As Column In Cols.List
                Dim box As New Rectangle(x, line.Y, ColWidth(c), line.Height)
                x += box.Width
                If box.Width <= 0 Then Continue For
                Dim own As CellStyle = Nothing
                r.Style.TryGetValue(c, own)
                Dim kind As CellStyle = If(line.X = 0 OrElse c.Index < Cols.Fixed, mStyles.Find("Fixed"), If(r.IsNode, mStyles.Find("Subtotal"), Nothing))
                Dim chain() As CellStyle = {own, kind, normal}
                Dim marked() As CellStyle = {mStyles.Find("Highlight")}
                Dim back As Color = If(selected, Pick(marked, Function(s) s.BackColor, SystemColors.Highlight), Pick(chain, Function(s) s.BackColor, BackColor))
                Dim fore As Color = If(selected, Pick(marked, Function(s) s.ForeColor, SystemColors.HighlightText), Pick(chain, Function(s) s.ForeColor, ForeColor))
                Using b As New SolidBrush(back)
                    e.Graphics.FillRectangle(b, box)
                End Using
                Dim v As Object = Cell(r, c)
                TextRenderer.DrawText(e.Graphics, GetDataDisplay(line.X, c.Index), Font, Rectangle.Inflate(box, -2, 0), fore,
                    If(line.X = 0, TextFormatFlags.HorizontalCenter Or TextFormatFlags.WordBreak, If(IsNumeric(v), TextFormatFlags.Right, TextFormatFlags.Left)) Or TextFormatFlags.VerticalCenter)
                Dim border As CellBorder = Array.Find(chain, Function(s) s IsNot Nothing AndAlso s.Border.Color <> Color.Empty)?.Border
                If border Is Nothing OrElse border.Style <> 0 Then
                    Using p As New Pen(If(border Is Nothing, SystemColors.ControlDark, border.Color))
                        e.Graphics.DrawRectangle(p, box.X - 1, box.Y - 1, box.Width, box.Height)
                    End Using
                End If
            Next
        Next
    End Sub

    ''' <summary>The first colour set along the chain of styles, else the fallback.</summary>
    Private Shared Function Pick(ByVal chain() As CellStyle, ByVal colorOf As Func(Of CellStyle, Color), ByVal fallback As Color) As Color
        Dim s As CellStyle = Array.Find(chain, Function(x) x IsNot Nothing AndAlso colorOf(x) <> Color.Empty)
        Return If(s Is Nothing, fallback, colorOf(s))
    End Function
End Class
