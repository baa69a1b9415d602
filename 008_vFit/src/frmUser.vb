' Manages customer (student) records, their saved shot sessions, and two lookup trees of
' activities and item/club categories, all stored in a password-protected OLE DB database. Every
' connection string and most shared state come from the owning Form1 held in fMain, so SetRef must
' run before the form loads or any database method runs. A search fills cmbResults together with
' the parallel NameID array. Selecting a name runs CustomerChanged, which loads that customer's
' details and session list and publishes the ID through fMain.uNameID. The save, view and delete
' actions read that ID back, and the OK buttons write the chosen customer, activity, item and
' session name back onto the main form.
Imports System.Data
Imports Jet.OleDb
Imports System.Globalization
Imports System.Threading

Public Class frmUser
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Owning main form: it supplies the database path, password, app folder and the shared
    ''' selection fields (uNameID, labels, shot array). It stays Nothing until SetRef assigns it.
    ''' </summary>
    Private fMain As Form1
    ''' <summary>
    ''' Parallel to cmbResults.Items: NameID(k) is the tCustomer ID shown at combo index k. There
    ''' are 1001 slots (0 to 1000), and FindCustomers stops at 1000 rows, so indexes 0 to 999 are
    ''' filled. For example, the third name listed is at index 2 and its ID is NameID(2).
    ''' </summary>
    Private NameID(1000) As Integer
    ''' <summary>
    ''' Dirty flag for the lookup trees. Item-tree edits, both skill-tree menu actions and the
    ''' item-tree menus set it, and butSaveItem1 calls SaveTree only when it is True.
    ''' </summary>
    Dim CboItemChangedFlag As Boolean = False
    Dim CboActChangedFlag As Boolean = False

    ''' <summary>
    ''' Stores the main-form reference that every other method depends on, then shows the student
    ''' panel as the active tab.
    ''' </summary>
    Public Sub SetRef(ByRef fm As Form1, Optional ByVal SetTab As Integer = 0)
        fMain = fm  'Set reference to Form
        Me.Focus()
        StudentInfoTab_Click()
    End Sub
    ''' <summary>
    ''' Publishes the hand choice to the main form and its vector data. Any string other than
    ''' exactly "Right-handed" selects the left-hand setting.
    ''' </summary>
    Private Sub setHandIni(ByVal hand As String)
        fMain.Hand = hand
        If hand = "Right-handed" Then
            fMain.vd.Set_Hand(VectorData.vData.Hand.Right_Hand)
        Else
            fMain.vd.Set_Hand(VectorData.vData.Hand.Left_Hand)
        End If
    End Sub
    '------------------
    Private Sub FindCustomers()
        Dim cmdFind As OleDbCommand, cn As OleDbConnection
        Dim i As Integer
        Dim rdr As OleDbDataReader
        Try
            ' Each database method builds its own connection from appPath + CurrDatabase with the
            ' shared password, opens it for its own commands and closes it afterwards.
            cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & fMain.appPath & fMain.CurrDatabase & "; Persist Security Info=False; Password=" & fMain.DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & Application.StartupPath & "\System.mdw; Jet OLEDB:Database Password=" & fMain.DBPassword)
            ' ReDim without Preserve resets every slot to 0, so IDs from an earlier search cannot
            ' line up with the new list.
            ReDim NameID(1000)
            ' The ? is positional, and the name given to AddWithValue only labels it. The value is
            ' wrapped in % so a name containing the search text anywhere matches. Empty search
            ' text becomes "%%" and lists every name.
            cmdFind = New OleDbCommand("SELECT * FROM tCustomer where Name Like ? ", cn)
            cmdFind.Parameters.AddWithValue("@Name", "%" & txtSearch.Text & "%")
            cmdFind.Connection.Open()
            rdr = cmdFind.ExecuteReader(CommandBehavior.Default)

            cmbResults.Items.Clear()
            'Build List of Customers
            While rdr.Read
                ' The counter caps the list at 1000 rows. The check runs after the add, so exactly
                ' 1000 names can appear.
                i = i + 1
                cmbResults.Items.Add(rdr("Name"))
                ' The index comes from Items.Count - 1, so the ID is stored at the same position
                ' as the name just added.
                NameID(cmbResults.Items.Count - 1) = rdr("ID") 'remember this Customer ID when user selects name
                If i = 1000 Then Exit While
            End While

            'If List contains items, pick the first one as default (doesn't trigger the event)
            If cmbResults.Items.Count > 0 Then
                grpStudentInfo.Enabled = True
                grpGolfer.Enabled = True
                ' After Items.Clear the selection is -1, so moving it to 0 raises
                ' SelectedIndexChanged, and CustomerChanged loads the first match.
                cmbResults.SelectedIndex = 0
                'If user selects a name change, the Customer Detail is populated into Form, and Sessions combo loaded
            Else 'No data found, but we still have to trigger the Customer Detail Event
                ' With no matches, a placeholder item is still added so index 0 exists. Selecting
                ' it runs CustomerChanged with NameID(0), which the ReDim above set to 0.
                If CultureInfo.CurrentUICulture.Name <> "ja-JP" Then
                    cmbResults.Items.Add("No Match ...") 'added to fix japanese form autosize issue
                Else
                    ' In Japanese the placeholder is empty; index 0 must exist for the selection below.
                    cmbResults.Items.Add("")
                End If
                cmbResults.SelectedIndex = 0
            End If
            rdr.Close()
            cn.Close()
        Catch ex As Exception
            ' Any failure in the search is reported in a message box rather than raised to the
            ' caller.
            MsgBox("Error: FindCustomer: " & vbCrLf & vbCrLf & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Resolves the selected combo index to a customer ID and stores it in fMain.uNameID and
    ''' Me.Tag. It then fills the detail fields from tCustomer and refills cmbSession with that
    ''' customer's distinct session names. Both searches and deletes rely on it to refresh the form.
    ''' </summary>
    Private Sub CustomerChanged()
        '===================
        Try
            '----------------------
            fMain.uNameID = NameID(cmbResults.SelectedIndex) 'Remember USER Selection
            Dim rdr As OleDbDataReader, cmd As OleDbCommand, cn As OleDbConnection
            cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & fMain.appPath & fMain.CurrDatabase & "; Persist Security Info=False; Password=" & fMain.DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & Application.StartupPath & "\System.mdw; Jet OLEDB:Database Password=" & fMain.DBPassword)
            ' The ID is an Integer from NameID and is concatenated straight into the SQL text.
            cmd = New OleDbCommand("SELECT * FROM tCustomer where ID = " & NameID(cmbResults.SelectedIndex) & " ", cn)
            cmd.Connection.Open()
            rdr = cmd.ExecuteReader(CommandBehavior.Default)
            Me.Tag = NameID(cmbResults.SelectedIndex)
            Dim sHand As String = ""
            ' Matching on ID yields at most one row. When no row is found (for example ID 0), the
            ' text boxes keep their previous contents.
            While rdr.Read
                ' Only the hand column is checked for DBNull. A null in any of these columns
                ' raises a cast exception, which the SystemException handler reports, and the
                ' remaining fields and the session list are then not loaded.
                txtName.Text = rdr("Name")
                txtAddr.Text = rdr("Address")
                txtCity.Text = rdr("city")
                cmbState.Text = rdr("StateProvince")
                txtZip.Text = rdr("zip")
                txtPhone.Text = rdr("phone")
                txtEmail.Text = rdr("email")
                ' A null hand, or any value other than the two known strings, falls back to the
                ' right-handed radio button.
                If Not rdr.IsDBNull(rdr.GetOrdinal("hand")) Then
                    sHand = rdr("hand")
                Else
                    sHand = "Right-handed"
                End If
                Select Case sHand
                    Case "Right-handed"
                        radRightHanded.Checked = True
                    Case "Left-handed"
                        radleftHanded.Checked = True
                    Case Else
                        radRightHanded.Checked = True
                End Select

            End While
            rdr.Close()
            ' The first reader is closed before the same command and connection are reused for the
            ' session query.
            cmd.Connection.Close()
            '----------------------
            'Refresh the list of available sessions for NEW Customer Name Selected

            cmd.CommandText = "SELECT DISTINCT SessionName FROM tShotData WHERE (((fk_tCustomer)= " & NameID(cmbResults.SelectedIndex) & "))  ORDER BY SessionName DESC;"
            cmd.Connection.Open()
            rdr = cmd.ExecuteReader(CommandBehavior.Default)
            cmbSession.Items.Clear()
            While rdr.Read
                cmbSession.Items.Add(rdr("SessionName"))
            End While
            rdr.Close()
            cn.Close()
            '----------------------
            If cmbSession.Items.Count > 0 Then
                cmbSession.SelectedIndex = 0 'default the Sessions combo - (* trigger change event to reload grid if data exists)
            End If

        Catch ex As SystemException
            ' Only SystemException-derived errors are caught here, and they are shown together
            ' with the stack trace.
            MsgBox("Error: " & ex.Message & vbNewLine & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Fires for user picks and for the programmatic selections in FindCustomers, so every
    ''' selection change reloads details and sessions.
    ''' </summary>
    Private Sub cmbResults_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbResults.SelectedIndexChanged
        CustomerChanged()
    End Sub
    ''' <summary>
    ''' The parameter is late bound. Growing the height by 1 and shrinking it back raises two size
    ''' changes on the control while leaving its final height unchanged.
    ''' </summary>
    Private Sub AdjustBut(ByRef ButtonObj As Object)
        ButtonObj.Height = ButtonObj.Height + 1
        ButtonObj.Height = ButtonObj.Height - 1
    End Sub
    Private Sub frmUser_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        fMain.Refresh()
    End Sub
    ''' <summary>
    ''' Nudges each custom button, loads both lookup trees from the database, then preselects the
    ''' skill node matching the main form's activity label and the item node matching its item
    ''' label.
    ''' </summary>
    Private Sub frmUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        AdjustBut(butCancel1)
        AdjustBut(butOk1)
        AdjustBut(butNewUser)
        AdjustBut(butFind)
        AdjustBut(butDel)
        AdjustBut(butDelSession)
        AdjustBut(butViewSession)
        AdjustBut(butOKDelStudent)
        AdjustBut(butDelStudentNo)
        ' Fixed pixel position for the new-user button, applied after the size nudges.
        butNewUser.Left = 363
        Cursor = Cursors.WaitCursor
        txtName.Focus()
        loadTree()
        'find selected node here
        Dim found As Boolean = False
        ' Only top-level skill nodes are compared. The first exact text match is selected, and
        ' with no match the tree keeps no selection.
        For i = 0 To TreeSkill.Nodes.Count - 1
            If fMain.lActivity.Text = TreeSkill.Nodes(i).Text Then
                TreeSkill.SelectedNode = TreeSkill.Nodes(i)
                found = True
                Exit For
            End If
        Next
        ' Reset before reusing the flag for the item search.
        found = False
        'findItem
        Dim clubs As TreeNodeCollection
        Dim iCount, j As Integer
        ' GetNodeCount(False) counts only category roots. Only their child items are compared with
        ' llItem, so a category name itself never matches.
        Dim count As Integer = treeItem.GetNodeCount(False)
        For i = 0 To count - 1
            clubs = treeItem.Nodes(i).Nodes
            iCount = clubs.Count

            If iCount > 0 Then
                For j = 0 To iCount - 1
                    If fMain.llItem.Text = clubs(j).Text Then
                        treeItem.SelectedNode = clubs(j)
                        found = True
                        Exit For
                    End If
                Next
                ' Stops the outer category loop once the inner loop has found the item.
                If found = True Then
                    Exit For
                End If
            End If
        Next

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' For the session named in cmbSession and the customer in fMain.uNameID, it first removes each
    ''' shot's media files from the customer folder, then deletes the shot rows, then reloads the
    ''' session list through CustomerChanged.
    ''' </summary>
    Friend Sub deleteSession()
        Dim rdr As OleDbDataReader
        Dim cmd, cmdDelShot As OleDbCommand
        Dim shotFile, shotDir As String
        Dim cn As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & fMain.appPath & fMain.CurrDatabase & "; Persist Security Info=False; Password=" & fMain.DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & Application.StartupPath & "\System.mdw; Jet OLEDB:Database Password=" & fMain.DBPassword)
        ' The parameters are bound by position, so the AddWithValue calls must stay in the same
        ' order as the ? marks.
        cmd = New OleDbCommand("SELECT * FROM tshotdata WHERE SessionName = ? AND fk_tCustomer = ? order by Shot_Nbr", cn)
        cmd.Parameters.AddWithValue("@SessionName", cmbSession.Text)
        cmd.Parameters.AddWithValue("@fk_tCustomer", fMain.uNameID)

        Dim strSql As String
        cmd.Connection.Open()
        rdr = cmd.ExecuteReader(CommandBehavior.Default)
        While rdr.Read

            ' Check to Objects associated with this Session and Delete them

            ' Delete Ball, Traj and video images
            shotDir = Application.StartupPath & "\StudentFiles\StudentFiles" & rdr("fk_tCustomer")
            'If File or Path exists, Continue
            If Len(Dir(shotDir, FileAttribute.Directory)) > 0 Then
                ' The trajectory image name is the BallFile name up to its first dot plus
                ' "pv.bmp", so "shot7.bmp" becomes "shot7pv.bmp". A BallFile with no dot gives a
                ' length of -1, which Mid rejects with an exception.
                shotFile = Mid(rdr("BallFile"), 1, InStr(rdr("BallFile"), ".") - 1) & "pv.bmp"
                'Delete Video Image
                If Len(Dir(shotDir & "\" & rdr("videofile"), FileAttribute.Normal)) > 0 Then
                    Kill(shotDir & "\" & rdr("videofile"))
                End If
                'Delete Ball Image
                If Len(Dir(shotDir & "\" & rdr("BallFile"), FileAttribute.Normal)) > 0 Then
                    Kill(shotDir & "\" & rdr("BallFile"))
                End If
                'Delete Trajectory Image
                If Len(Dir(shotDir & "\" & shotFile, FileAttribute.Normal)) > 0 Then
                    Kill(shotDir & "\" & shotFile)
                End If
                ' Check to see if FLAG file exist (if 'Flags' data exists)
                If Len(Dir(shotDir & "\" & rdr("AnnotationFlagFile"), FileAttribute.Normal)) > 0 Then
                    Kill(shotDir & "\" & rdr("AnnotationFlagFile"))
                End If
                If Len(Dir(shotDir & "\" & rdr("AnnotationVideoFile"), FileAttribute.Normal)) > 0 Then
                    Kill(shotDir & "\" & rdr("AnnotationVideoFile"))
                End If
            End If

        End While
        ' The reader must be closed before the connection can be reopened for the delete command.
        rdr.Close()
        cn.Close()
        'Delete Shots for Session User selection
        strSql = "Delete SessionName From tshotdata WHERE SessionName = ? AND fk_tCustomer = ?;"
        cmdDelShot = New OleDbCommand(strSql, cn)
        cmdDelShot.Parameters.AddWithValue("@SessionName", cmbSession.Text)
        cmdDelShot.Parameters.AddWithValue("@fk_tCustomer", fMain.uNameID)
        cmdDelShot.Connection.Open()
        cmdDelShot.ExecuteNonQuery()
        cn.Close()

        ' Reloads the customer so the deleted session disappears from cmbSession.
        CustomerChanged()

    End Sub

    ''' <summary>
    ''' Removes the selected customer's file folder, the customer row and all of their shot rows,
    ''' then reruns the search. It does nothing when the results combo shows only blank text.
    ''' </summary>
    Friend Sub deleteStudent()
        Dim rdr As OleDbDataReader
        Dim cmd, cmdDelStudent As OleDbCommand
        Dim shotDir As String = ""
        Dim cn As OleDbConnection
        Dim strSql As String
        Dim tries As Integer = 0
        If Trim(cmbResults.Text) = "" Then Exit Sub
        cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & fMain.appPath & fMain.CurrDatabase & "; Persist Security Info=False; Password=" & fMain.DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & Application.StartupPath & "\System.mdw; Jet OLEDB:Database Password=" & fMain.DBPassword)
        ' This query only serves to find the customer folder through the first shot of the
        ' currently selected session. If that session has no rows, the folder step is skipped and
        ' only the database rows are deleted.
        cmd = New OleDbCommand("SELECT * FROM tshotdata WHERE SessionName = ? AND fk_tCustomer = ? order by Shot_Nbr", cn)
        cmd.Parameters.AddWithValue("@SessionName", cmbSession.Text)
        cmd.Parameters.AddWithValue("@fk_tCustomer", fMain.uNameID)
        cmd.Connection.Open()
        rdr = cmd.ExecuteReader(CommandBehavior.Default)
        While rdr.Read
            shotDir = Application.StartupPath & "\StudentFiles\StudentFiles" & rdr("fk_tCustomer")
            ' Kill with a wildcard removes the folder's normal files. The loop then checks up to
            ' 11 times, one second apart, until Dir finds no file, and only then removes the
            ' folder. If files remain after the last check, the folder is kept.
            If Len(Dir(shotDir & "\*.*", FileAttribute.Normal)) > 0 Then 'It there are any files...delete them
                Kill(shotDir & "\*.*")
                While tries < 11
                    tries += 1
                    If Len(Dir(shotDir & "\*.*", FileAttribute.Normal)) > 0 Then
                        System.Threading.Thread.Sleep(1000)
                    Else
                        RmDir(shotDir)
                        Exit While
                    End If
                End While
            End If
            ' One row is enough to locate the folder, so the loop ends after the first row.
            Exit While
        End While
        rdr.Close()
        cn.Close()
        strSql = "Delete ID From tCustomer WHERE ID = " & fMain.uNameID & ";"
        cmdDelStudent = New OleDbCommand(strSql, cn)
        cmdDelStudent.Connection.Open()
        cmdDelStudent.ExecuteNonQuery()
        ' The second delete reuses the command and the still-open connection, and removes every
        ' shot of the customer in any session.
        strSql = "Delete ID From tShotData WHERE fk_tCustomer = " & fMain.uNameID & ";"
        cmdDelStudent.CommandText = strSql
        cmdDelStudent.ExecuteNonQuery()
        cn.Close()

        ' Reruns the current search so the deleted name drops out of the results list.
        FindCustomers()
    End Sub

    Private Sub butDelStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Rebuilds both trees from the lookup tables. Skills become sorted root nodes. lkuItem rows,
    ''' read in id order, become category roots whose children are clubs.
    ''' </summary>
    Private Sub loadTree()
        TreeSkill.Nodes.Clear()
        TreeSkill.Sorted = True
        ' The item tree is left unsorted so categories and clubs keep the id order that SaveTree's
        ' insert order produces.
        treeItem.Sorted = False
        Dim cmd As OleDbCommand, cn As OleDbConnection
        Dim categoryNode As TreeNode
        'SKILL CATEGORY AREA
        Dim rdr As OleDbDataReader
        'LOAD SKILL CATEGORY LIST
        cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & fMain.appPath & fMain.CurrDatabase & "; Persist Security Info=False; Password=" & fMain.DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & fMain.appPath & "\System.mdw; Jet OLEDB:Database Password=" & fMain.DBPassword)
        cmd = New OleDbCommand("SELECT skill FROM lkuSkill", cn)
        cmd.Connection.Open()
        rdr = cmd.ExecuteReader(CommandBehavior.Default)
        While rdr.Read
            TreeSkill.Nodes.Add(rdr("skill"))
        End While
        rdr.Close()
        cn.Close()

        Dim cmd2 As OleDbCommand, cn2 As OleDbConnection
        Dim rdr2 As OleDbDataReader

        ' Holds the last Item value seen. A new root is started whenever it changes, so grouping
        ' depends on consecutive ids. Rows (1, Woods), (2, Irons), (3, Woods) produce three roots:
        ' Woods, Irons, Woods.
        Dim category As String = ""
        Dim itmCount As Integer

        cn2 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & fMain.appPath & fMain.CurrDatabase & "; Persist Security Info=False; Password=" & fMain.DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & Application.StartupPath & "\System.mdw; Jet OLEDB:Database Password=" & fMain.DBPassword)
        cmd2 = New OleDbCommand
        cmd2.CommandText = "SELECT id, Item, Club FROM lkuItem order by id"
        cmd2.Connection = cn2
        cmd2.Connection.Open()
        rdr2 = cmd2.ExecuteReader(CommandBehavior.Default)
        treeItem.Nodes.Clear()
        ' Index of the most recently added root. Starting at -1 makes the first root index 0.
        itmCount = -1
        While rdr2.Read
            If category <> rdr2("Item") Then
                category = rdr2("Item")
                treeItem.Nodes.Add(category)
                itmCount = itmCount + 1
            End If
            ' A category saved with no clubs has a null Club value. Adding that value fails, and
            ' the empty Catch lets the category stay without children.
            Try
                categoryNode = treeItem.Nodes(itmCount)
                categoryNode.Nodes.Add(rdr2("Club"))
            Catch ex As Exception
            End Try
        End While
        rdr2.Close()
        cn2.Close()

    End Sub

    ''' <summary>
    ''' Rewrites both lookup tables from the trees. It deletes every row, then inserts each skill
    ''' and each category/club pair in tree order on one open connection, so loadTree rebuilds the
    ''' same layout.
    ''' </summary>
    Private Sub SaveTree()
        Dim cmd As OleDbCommand, cn As OleDbConnection
        Dim club, strSql As String
        cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & fMain.appPath & fMain.CurrDatabase & "; Persist Security Info=False; Password=" & fMain.DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & Application.StartupPath & "\System.mdw; Jet OLEDB:Database Password=" & fMain.DBPassword)
        cmd = New OleDbCommand("Delete * from lkuSkill", cn)
        cmd.Connection.Open()
        cmd.ExecuteNonQuery()

        ' The new command reuses the connection that is already open.
        cmd = New OleDbCommand("DELETE * FROM lkuItem", cn)
        cmd.ExecuteNonQuery()
        ' In this form TreeSkill only ever receives root nodes, so counting with subtrees gives
        ' the same number as Nodes.Count.
        Dim count As Integer = TreeSkill.GetNodeCount(True)
        Dim category As String
        Dim clubs As TreeNodeCollection
        Dim iCount, i, j As Integer
        For i = 0 To count - 1
            strSql = "INSERT INTO lkuSkill (Skill) values (?)"
            cmd = New OleDbCommand(strSql, cn)
            cmd.Parameters.AddWithValue("@Skill", TreeSkill.Nodes(i).Text)
            cmd.ExecuteNonQuery()
        Next
        ' Counts only category roots. Their clubs are reached through each root's Nodes
        ' collection.
        count = treeItem.GetNodeCount(False)
        For i = 0 To count - 1
            category = treeItem.Nodes(i).Text
            clubs = treeItem.Nodes(i).Nodes
            iCount = clubs.Count
            If iCount > 0 Then
                For j = 0 To iCount - 1
                    club = clubs(j).Text
                    strSql = "INSERT INTO lkuItem (Item, Club) values (?, ?)"
                    cmd = New OleDbCommand(strSql, cn)
                    cmd.Parameters.AddWithValue("@Item", category)
                    cmd.Parameters.AddWithValue("@Club", club)
                    cmd.ExecuteNonQuery()
                Next
            Else
                ' A category with no clubs is still stored, with only Item set, so it reappears on
                ' reload.
                strSql = "INSERT INTO lkuItem (Item) values (?)"
                cmd = New OleDbCommand(strSql, cn)
                cmd.Parameters.AddWithValue("@Item", category)
                cmd.ExecuteNonQuery()
            End If
        Next
        cn.Close()
    End Sub

    Private Sub TreeSkill_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeSkill.AfterSelect
        ' Keeps the chosen skill's text in the lesson label's Tag.
        lLesson.Tag = TreeSkill.SelectedNode.Text
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Adds a placeholder category root to the item tree.
        treeItem.Nodes.Add("New Category")
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim nd As TreeNode
        Dim ret As Integer
        Dim msg As String
        ' The dirty flag is set before the confirmation, so even a No answer causes the next
        ' item-tab save to rewrite the tables.
        CboItemChangedFlag = True
        nd = treeItem.SelectedNode
        ' A node without a parent is a category, and removing it also removes its clubs. Otherwise
        ' a single club is removed.
        If IsNothing(nd.Parent) Then
            msg = "Delete Category: " & nd.Text
            ret = MsgBox(msg, MsgBoxStyle.YesNo, "Delete Category")
        Else
            msg = "Delete Item: " & nd.Text
            ret = MsgBox(msg, MsgBoxStyle.YesNo, "Delete Item")
        End If
        If ret = MsgBoxResult.Yes Then    'YES
            nd.Remove()
        Else
            Exit Sub
        End If

    End Sub

    Private Sub treeItem_AfterLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles treeItem.AfterLabelEdit
        ' Renaming any item-tree node marks the trees for saving.
        CboItemChangedFlag = True
    End Sub

    Private Sub TreeSkill_AfterLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles TreeSkill.AfterLabelEdit
        CboActChangedFlag = True
    End Sub
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        TreeSkill.Nodes.Add("New Category")
        ' Skill changes use the item flag because the save button checks only that flag, and
        ' SaveTree writes both tables.
        CboItemChangedFlag = True
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim nd As TreeNode
        Dim ret As Integer = MsgBoxResult.No
        Dim msg As String

        CboItemChangedFlag = True
        nd = TreeSkill.SelectedNode
        msg = "Delete Category: " & nd.Text
        ret = MsgBox(msg, MsgBoxStyle.YesNo, "Delete Category")
        If ret = MsgBoxResult.Yes Then    'YES
            ' Removes the selected skill root after confirmation.
            TreeSkill.Nodes.Remove(nd)
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Adds a club under the selected category, or under the parent category when a club is
    ''' selected. The placeholder text reuses the category name, so in Irons the new club is "New
    ''' Irons". The category is then expanded.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Dim tmpNode As TreeNode
        tmpNode = treeItem.SelectedNode
        If Not IsNothing(tmpNode.Parent) Then
            tmpNode = tmpNode.Parent
        End If
        tmpNode.Nodes.Add("New " & tmpNode.Text)
        tmpNode.Expand()
        CboItemChangedFlag = True
    End Sub

    Private Sub treeItem_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeItem.AfterSelect
        ' The item-tab save button is enabled only while a club (level 1 or deeper) is selected,
        ' not a category root.
        If treeItem.SelectedNode.Level > 0 Then
            butSaveItem1.Enabled = True
        Else
            butSaveItem1.Enabled = False
        End If
    End Sub
    Private Sub butStudentInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butStudentInfo.Click
        StudentInfoTab_Click()
    End Sub
    ''' <summary>
    ''' The three panels act as tabs: the chosen button's panel gets a 3-D border, the other two
    ''' lose theirs, and the chosen content panel is brought to the front.
    ''' </summary>
    Private Sub StudentInfoTab_Click()
        panButStudent.BorderStyle = BorderStyle.Fixed3D
        panButActivity.BorderStyle = BorderStyle.None
        PanButItem.BorderStyle = BorderStyle.None
        panStudent.BringToFront()
        txtName.Focus()
    End Sub

    Private Sub butActivity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butActivity.Click
        ActivityTab_Click()
    End Sub
    Friend Sub ActivityTab_Click()
        panButActivity.BorderStyle = BorderStyle.Fixed3D
        panButStudent.BorderStyle = BorderStyle.None
        PanButItem.BorderStyle = BorderStyle.None
        panActivity.BringToFront()
        TreeSkill.Focus()
    End Sub

    Private Sub butIten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butIten.Click
        ItemTab_Click()

    End Sub
    Friend Sub ItemTab_Click()
        PanButItem.BorderStyle = BorderStyle.Fixed3D
        panButStudent.BorderStyle = BorderStyle.None
        panButActivity.BorderStyle = BorderStyle.None
        panItem.BringToFront()
        treeItem.Focus()
    End Sub
    ''' <summary>
    ''' Clears the form for a new customer. Setting uNameID to 0 makes butOk1 insert a new row
    ''' instead of updating one. Clearing cmbResults ensures no stale ID can be selected.
    ''' </summary>
    Private Sub butNewUser_button_Click() Handles butNewUser.button_Click
        txtName.Text = ""
        txtAddr.Text = ""
        txtCity.Text = ""
        cmbState.Text = ""
        txtZip.Text = ""
        txtPhone.Text = ""
        txtEmail.Text = ""
        fMain.uNameID = 0
        fMain.uSessionID = 0
        cmbSession.Items.Clear()
        cmbSession.Text = ""
        cmbState.SelectedItem = ""
        cmbState.Text = ""
        ' Selects the first entry of the state list after the text has been blanked.
        cmbState.SelectedIndex = 0
        cmbResults.Items.Clear()
        radRightHanded.Checked = True
        grpStudentInfo.Enabled = True
        grpGolfer.Enabled = True
        fMain.ViewingSavedSession = False
        txtName.Focus()
    End Sub

    Private Sub butFind_button_Click() Handles butFind.button_Click
        FindCustomers()

    End Sub

    Private Sub butDel_button_Click() Handles butDel.button_Click
        butDel.Enabled = False
        ' Centers the confirmation panel horizontally, for example panUser 600 wide and panel 200
        ' wide gives Left = 200. The delete button stays disabled until Yes or No is chosen.
        panDelStudent.Left = (panUser.Width - panDelStudent.Width) / 2
        panDelStudent.Visible = True
        panDelStudent.BringToFront()
    End Sub

    Private Sub butViewSession_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butViewSession.Load

    End Sub

    ''' <summary>
    ''' Loads every shot of the named session into the main form. It counts the rows, then reads
    ''' them ordered by ID into sShotData from index 1, adds grid rows in display units,
    ''' recalculates averages per row, closes this form, sets the activity and item labels, and
    ''' starts the analysis.
    ''' </summary>
    Private Sub butViewSession_button_Click() Handles butViewSession.button_Click
        If cmbSession.Text <> "" Then
            '---
            Cursor = Cursors.WaitCursor
            fMain.resetGrid()
            fMain.ResetText()
            fMain.ViewingSavedSession = True
            '- Populate Memory with Session Data (re-analize data, set statistics, display in unit and angle standard VFIT units)
            Dim rdr As OleDbDataReader, cmd As OleDbCommand, cn As OleDbConnection
            '--- loop user selection - this is written to handle a single session, but could be collection of multiple selected sessions saved to one file even
            Try
                Dim sActivity As String = ""
                Dim sItem As String = ""
                Dim hand As String
                If radRightHanded.Checked = True Then
                    hand = "Right-handed"
                Else
                    hand = "Left-handed"
                End If
                fMain.lCustName.Text = txtName.Text & "  (" & hand & ")"
                fMain.uName = txtName.Text
                '- Populate Grid with data from Data recordset
                cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & fMain.appPath & fMain.CurrDatabase & "; Persist Security Info=False; Password=" & fMain.DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & Application.StartupPath & "\System.mdw; Jet OLEDB:Database Password=" & fMain.DBPassword)
                ' The customer ID is concatenated into the SQL, and only the session name is a
                ' parameter. When CommandText is swapped, the single parameter stays bound to the
                ' remaining ?.
                Dim strSql As String = "SELECT * FROM tshotdata WHERE fk_tCustomer = " & fMain.uNameID & " AND SessionName = ? order by ID"
                Dim strSql2 As String = "select count(*) from tshotdata where fk_tCustomer = " & fMain.uNameID & " AND SessionName = ?"
                cmd = New OleDbCommand(strSql2, cn)
                cmd.Parameters.AddWithValue("@SessionName", cmbSession.Text)
                cmd.Connection.Open()
                rdr = cmd.ExecuteReader(CommandBehavior.Default)
                rdr.Read()
                ' RCnt is the total number of rows and is used below to decide when to clear the
                ' loading flag.
                Dim RCnt As Integer = CType(rdr(0), Integer)
                rdr.Close()
                cmd.CommandText = strSql

                rdr = cmd.ExecuteReader(CommandBehavior.Default)
                ' Shot numbering starts at 1, so slot 0 of sShotData is not filled here.
                fMain.CurrentShotNbr = 1
                fMain.loadingDataFlag = True
                While rdr.Read
                    If fMain.CurrentShotNbr = 1 Then
                        ' The activity is the text after the first space of the session name, so
                        ' "MM/dd/yyyy Practice" gives "Practice", matching the names butSaveItem1
                        ' builds.
                        sActivity = Mid(rdr("SessionName"), InStr(rdr("SessionName"), " ") + 1)
                        sItem = rdr("Driver")
                        fMain.uNameID = CInt(rdr("fk_tCustomer"))
                    End If
                    fMain.CurrSessionName = rdr("SessionName")

                    ' Preserve keeps the earlier shots, and the upper bound stays one past the
                    ' current shot, for example shot 3 gives bound 4.
                    ReDim Preserve fMain.sShotData(fMain.CurrentShotNbr + 1)
                    fMain.sShotData(fMain.CurrentShotNbr).backSpin = rdr("Back_Spin") : fMain.sShotData(fMain.CurrentShotNbr).ballspeed = rdr("Ball_Speed")
                    fMain.sShotData(fMain.CurrentShotNbr).carryDist = rdr("Down_Range") : fMain.sShotData(fMain.CurrentShotNbr).carryOffline = rdr("Off_Line")
                    fMain.sShotData(fMain.CurrentShotNbr).clubspeed = rdr("Club_Speed") : fMain.sShotData(fMain.CurrentShotNbr).launchAngle = rdr("Launch")
                    fMain.sShotData(fMain.CurrentShotNbr).effectiveLaunchAngle = rdr("EffectiveLaunch") : fMain.sShotData(fMain.CurrentShotNbr).recID = rdr("ID")
                    fMain.sShotData(fMain.CurrentShotNbr).score = rdr("launchEfficiency") : fMain.sShotData(fMain.CurrentShotNbr).sideAngle = rdr("Side_Angle")
                    fMain.sShotData(fMain.CurrentShotNbr).sideSpin = rdr("Side_Spin") : fMain.sShotData(fMain.CurrentShotNbr).TotalDist = rdr("Total_Distance")
                    fMain.sShotData(fMain.CurrentShotNbr).TotalOffLine = rdr("Total_OffLine")
                    fMain.sShotData(fMain.CurrentShotNbr).DateCreated = rdr("Date_Created")

                    fMain.sShotData(fMain.CurrentShotNbr).descendingAngle = rdr("DescendingAngle") : fMain.sShotData(fMain.CurrentShotNbr).roll = rdr("Roll")
                    ' Stored file names are turned into full paths inside the customer's folder.
                    fMain.sShotData(fMain.CurrentShotNbr).videoFile = CStr(Application.StartupPath & "\StudentFiles\StudentFiles" & fMain.uNameID & "\" & rdr("videofile"))
                    fMain.sShotData(fMain.CurrentShotNbr).BallFile = CStr(Application.StartupPath & "\StudentFiles\StudentFiles" & fMain.uNameID & "\" & rdr("BallFile"))
                    fMain.sShotData(fMain.CurrentShotNbr).flightTime = rdr("FlightTime")
                    fMain.sShotData(fMain.CurrentShotNbr).AnnotationFlagFile = rdr("AnnotationFlagFile")
                    fMain.sShotData(fMain.CurrentShotNbr).AnnotationVideoFile = rdr("AnnotationVideoFile")
                    fMain.sShotData(fMain.CurrentShotNbr).clubPath = rdr("ClubPath")
                    fMain.sShotData(fMain.CurrentShotNbr).clubAttack = rdr("ClubAttack")
                    fMain.sShotData(fMain.CurrentShotNbr).clubFaceAngle = rdr("ClubFace")
                    fMain.sShotData(fMain.CurrentShotNbr).TotalSpin = rdr("Total_Spin")
                    fMain.sShotData(fMain.CurrentShotNbr).offline = rdr("Off_Line")
                    fMain.sShotData(fMain.CurrentShotNbr).maxHeight = rdr("MaxHeight")
                    fMain.sShotData(fMain.CurrentShotNbr).Item = rdr("item")
                    fMain.CalcAvg() ' Calc averages *** Keep within Cursor Loop to keep UI fresh
                    ' The flag becomes False on the first row, and nothing in the loop sets it
                    ' back to True. The other test matches row RCnt - 1, for example row 4 of 5.
                    If fMain.CurrentShotNbr + 1 = RCnt Or fMain.CurrentShotNbr = 1 Then
                        fMain.loadingDataFlag = False
                    End If
                    'stock efficency (already an unconvered number in stock units - no conversion needed As_is)
                    fMain.AddRow(rdr("item"), CInt(rdr("shot_nbr")), Val(rdr("launchEfficiency")), fMain.Convert(Val(rdr("Ball_Speed")), Form1.UnitType.Speed, False), Val(rdr("Launch")), Val(rdr("Total_Spin")), Val(rdr("Back_Spin")), Val(rdr("Side_Spin")), Val(rdr("Side_Angle")), fMain.Convert(Val(rdr("Club_Speed")), Form1.UnitType.Speed, False), fMain.Convert(Val(rdr("Down_Range")), Form1.UnitType.Distance, False), fMain.Convert(Val(rdr("Off_Line")), Form1.UnitType.Distance, False), Val(rdr("FlightTime")), fMain.Convert(Val(rdr("Total_Distance")), Form1.UnitType.Distance, False), Format(fMain.Convert(Val(rdr("MaxHeight")), Form1.UnitType.Distance, False), "0.0"), rdr("Date_Created"), Val(rdr("ClubAttack")), Val(rdr("ClubFace")), Val(rdr("ClubPath")), Val(rdr("Total_OffLine")), fMain.Convert(Val(rdr("Roll")), Form1.UnitType.Distance, False), Val(rdr("DescendingAngle")), False, 0)
                    fMain.CurrentShotNbr = fMain.CurrentShotNbr + 1
                End While
                rdr.Close()
                cn.Close()
                '---
                fMain.CurrentShotNbr = fMain.CurrentShotNbr - 1

                'If ShotGrid has values, then suppress first row displayed
                fMain.lShotCnt.Text = 1
                fMain.lShotMaxCnt.Text = fMain.CurrentShotNbr

                fMain.grdShotClick(2)
                fMain.grdShot.Row = 2
                fMain.grdShot.Col = 1
                fMain.grdShot.TopRow = 1
                '----------------------
                'A PreSelected Session was added, as if student had been selected and processed (now analize data, set statistics, display in unit and angle standard VFIT units)
                'User can later process (Review Data, select Analysis Criteria and Run Full Analysis)
                'set currentLesson
                Me.Close()
                fMain.llItem.Text = "Item:"
                fMain.lActivity.Text = "Activity:"
                fMain.lActivity.Text = sActivity
                fMain.llItem.Text = sItem
                fMain.butAnalyze_button_Click()
            Catch ex As Exception
                ' On failure the cursor is restored, and any shots loaded before the error remain
                ' in the main form.
                Cursor = Cursors.Default
                MsgBox("Error: " & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, "View Error...")
            End Try
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Does the same work as deleteSession. Here the database path starts from the startup folder
    ''' and the shot folder from appPath, so both resolve to the same places only when those folders
    ''' agree.
    ''' </summary>
    Private Sub butDelSession_button_Click() Handles butDelSession.button_Click
        Dim rdr As OleDbDataReader
        Dim cmd, cmdDelShot As OleDbCommand
        Dim shotFile, shotDir As String
        Dim cn As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Application.StartupPath & fMain.CurrDatabase & "; Persist Security Info=False; Password=" & fMain.DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & Application.StartupPath & "\System.mdw; Jet OLEDB:Database Password=" & fMain.DBPassword)
        cmd = New OleDbCommand("SELECT * FROM tshotdata WHERE SessionName = ? AND fk_tCustomer = ? order by Shot_Nbr", cn)
        cmd.Parameters.AddWithValue("@SessionName", cmbSession.Text)
        cmd.Parameters.AddWithValue("@fk_tCustomer", fMain.uNameID)

        Dim strSql As String
        cmd.Connection.Open()
        rdr = cmd.ExecuteReader(CommandBehavior.Default)
        While rdr.Read

            ' Delete Ball, Traj and video images
            shotDir = fMain.appPath & "\StudentFiles\StudentFiles" & rdr("fk_tCustomer")
            'If File or Path exists, Continue
            If Len(Dir(shotDir, FileAttribute.Directory)) > 0 Then
                ' Same trajectory-name rule as in deleteSession: the text before the first dot
                ' plus "pv.bmp".
                shotFile = Mid(rdr("BallFile"), 1, InStr(rdr("BallFile"), ".") - 1) & "pv.bmp"
                'Delete Video Image
                If Len(Dir(shotDir & "\" & rdr("videofile"), FileAttribute.Normal)) > 0 Then
                    Kill(shotDir & "\" & rdr("videofile"))
                End If
                'Delete Ball Image
                If Len(Dir(shotDir & "\" & rdr("BallFile"), FileAttribute.Normal)) > 0 Then
                    Kill(shotDir & "\" & rdr("BallFile"))
                End If
                'Delete Trajectory Image
                If Len(Dir(shotDir & "\" & shotFile, FileAttribute.Normal)) > 0 Then
                    Kill(shotDir & "\" & shotFile)
                End If
                ' Check to see if FLAG file exist (if 'Flags' data exists)
                If Len(Dir(shotDir & "\" & rdr("AnnotationFlagFile"), FileAttribute.Normal)) > 0 Then
                    Kill(shotDir & "\" & rdr("AnnotationFlagFile"))
                End If
                If Len(Dir(shotDir & "\" & rdr("AnnotationVideoFile"), FileAttribute.Normal)) > 0 Then
                    Kill(shotDir & "\" & rdr("AnnotationVideoFile"))
                End If
            End If

        End While
        rdr.Close()
        cn.Close()
        'Delete Shots for Session User selection
        strSql = "Delete SessionName From tshotdata WHERE SessionName = ? AND fk_tCustomer = ?;"
        cmdDelShot = New OleDbCommand(strSql, cn)
        cmdDelShot.Parameters.AddWithValue("@SessionName", cmbSession.Text)
        cmdDelShot.Parameters.AddWithValue("@fk_tCustomer", fMain.uNameID)
        cmdDelShot.Connection.Open()
        cmdDelShot.ExecuteNonQuery()
        cn.Close()

        ' Reloads the customer's sessions after the delete.
        CustomerChanged()
    End Sub

    ''' <summary>
    ''' Saves the form's customer. If uNameID is 0 it inserts a new tCustomer row, takes the new ID
    ''' and creates that customer's folder. Otherwise it updates the existing row. It then copies
    ''' the fields to the main form and moves to the activity tab. A blank name only shows an error.
    ''' </summary>
    Private Sub butOk1_button_Click() Handles butOk1.button_Click

        fMain.ResetDisplay(True, True)
        '----------------------
        Dim cn As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & fMain.appPath & fMain.CurrDatabase & "; Persist Security Info=False; Password=" & fMain.DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & Application.StartupPath & "\System.mdw; Jet OLEDB:Database Password=" & fMain.DBPassword)
        Dim strSql As String
        Dim hand As String = ""
        If radRightHanded.Checked = True Then
            hand = "Right-handed"
        Else
            hand = "Left-handed"
        End If
        ' The hand choice reaches the main form even when the name check below fails.
        setHandIni(hand)
        If Len(Trim(txtName.Text)) > 0 Then
            '----------------------
            fMain.ViewingSavedSession = False
            If fMain.uNameID = 0 Then 'Add Customer
                ' The values are bound by position, so the AddWithValue order must match the
                ' column list.
                strSql = "INSERT INTO tcustomer (Name, Address, City, StateProvince, Zip, Phone, Email, Hand) values (?, ?, ?, ?, ?, ?, ?, ?)"
                Dim cmd As New OleDbCommand(strSql, cn)
                cmd.Parameters.AddWithValue("@Name", Trim(txtName.Text))
                cmd.Parameters.AddWithValue("@Address", Trim(txtAddr.Text))
                cmd.Parameters.AddWithValue("@City", Trim(txtCity.Text))
                cmd.Parameters.AddWithValue("@StateProvince", Trim(cmbState.Text))
                cmd.Parameters.AddWithValue("@Zip", Trim(txtZip.Text))
                cmd.Parameters.AddWithValue("@Phone", Trim(txtPhone.Text))
                cmd.Parameters.AddWithValue("@Email", Trim(txtEmail.Text))
                cmd.Parameters.AddWithValue("@Hand", hand)
                cmd.Connection.Open()
                cmd.ExecuteNonQuery()
                Dim tableID As Integer
                ' SELECT @@IDENTITY reports the last ID generated on this connection, so it has to
                ' run on the same open connection as the INSERT.
                cmd = New OleDbCommand("SELECT @@IDENTITY", cn)
                tableID = cmd.ExecuteScalar

                fMain.uNameID = tableID
                ' Creates StudentFiles<ID> under the startup folder if it does not exist yet.
                ' StudentPath then points to it for later shot files.
                If Len(Dir(Application.StartupPath & "\StudentFiles\StudentFiles" & tableID, FileAttribute.Directory)) = 0 Then
                    MkDir(Application.StartupPath & "\StudentFiles\StudentFiles" & tableID)
                End If
                fMain.StudentPath = Application.StartupPath & "\StudentFiles\StudentFiles" & tableID
                cn.Close()
                '----------------------
            Else 'Update Customer Information
                ' The ID is concatenated into the SQL while the edited fields are positional
                ' parameters in SET order.
                strSql = "UPDATE tCustomer SET Name = ?, Address = ?, City = ?, StateProvince = ?, Zip = ?, Phone = ?, email = ?, hand = ?  WHERE (((ID)= " & fMain.uNameID & "));"
                Dim cmd As New OleDbCommand(strSql, cn)
                cmd.Parameters.AddWithValue("@Name", Trim(txtName.Text))
                cmd.Parameters.AddWithValue("@Address", Trim(txtAddr.Text))
                cmd.Parameters.AddWithValue("@City", Trim(txtCity.Text))
                cmd.Parameters.AddWithValue("@StateProvince", Trim(cmbState.Text))
                cmd.Parameters.AddWithValue("@Zip", Trim(txtZip.Text))
                cmd.Parameters.AddWithValue("@Phone", Trim(txtPhone.Text))
                cmd.Parameters.AddWithValue("@Email", Trim(txtEmail.Text))
                cmd.Parameters.AddWithValue("@Hand", hand)
                cmd.Connection.Open()
                cmd.ExecuteNonQuery()
                cn.Close()
                fMain.StudentPath = Application.StartupPath & "\StudentFiles\StudentFiles" & fMain.uNameID
                '----------------------Path
            End If
            '------------------------------
            Me.fMain.uName = txtName.Text
            Me.fMain.uAddr = txtAddr.Text
            Me.fMain.uCity = txtCity.Text
            Me.fMain.uState = cmbState.Text
            Me.fMain.uZip = txtZip.Text
            Me.fMain.uPhone = txtPhone.Text
            Me.fMain.uEmail = txtEmail.Text
            Me.fMain.lCustName.Text = txtName.Text & "  (" & hand & ")"
            fMain.llItem.Text = "Select Item ... "

            ' Uses the session combo's text for now. The item-tab save later replaces it with a
            ' dated name.
            fMain.CurrSessionName = cmbSession.Text

            fMain.llItem.Text = "Select Item ... "

            ActivityTab_Click()
        Else
            MsgBox("Enter Customer Name ...", , "Error")
            txtName.Focus()
        End If
    End Sub

    Private Sub butCancel1_button_Click() Handles butCancel1.button_Click
        Me.Close()
    End Sub

    Private Sub butCancelItem1_button_Click() Handles butCancelItem1.button_Click
        Me.Close()
    End Sub


    Private Sub butSaveItem1_button_Click() Handles butSaveItem1.button_Click
        ' The lookup tables are written only when a tree edit or menu action set the dirty flag.
        If CboItemChangedFlag = True Then SaveTree()
        Dim hand As String
        If IsNothing(TreeSkill.SelectedNode) Then
            'should never happen
        Else
            ' A different activity resets the main display and reapplies the hand setting. Keeping
            ' the same activity leaves the display as it is.
            If fMain.lActivity.Text <> TreeSkill.SelectedNode.Text Then
                fMain.ResetDisplay(True, False)
                If radRightHanded.Checked = True Then
                    hand = "Right-handed"
                Else
                    hand = "Left-handed"
                End If
                setHandIni(hand)

            End If
        End If
        If IsNothing(TreeSkill.SelectedNode) Then
            fMain.lActivity.Text = "Practice"
        Else
            fMain.lActivity.Text = TreeSkill.SelectedNode.Text
        End If

        ' With no club selected, the item label is cleared.
        fMain.llItem.Text = If(IsNothing(treeItem.SelectedNode), "", treeItem.SelectedNode.Text)

        ' The session name is today's date in month/day/year order plus the activity. The "/" in
        ' the format becomes the current culture's date separator. Viewing a session later takes
        ' the text after the first space as the activity.
        fMain.CurrSessionName = Format(Now, "MM/dd/yyyy") & " " & Trim(fMain.lActivity.Text)
        Me.Close()
    End Sub

    Private Sub butCloseActivity1_button_Click() Handles butCloseActivity1.button_Click
        ' Closing from the activity tab always rewrites the lookup tables, whether or not anything
        ' changed.
        SaveTree()
        Me.Close()
    End Sub

    Private Sub butOkActivity1_button_Click() Handles butOkActivity1.button_Click
        ' Saves the trees, then moves on to the item tab.
        SaveTree()
        ItemTab_Click()
    End Sub

    Private Sub butOKDelStudent_button_Click() Handles butOKDelStudent.button_Click
        ' Hides the confirmation panel, deletes the current customer and re-enables the delete
        ' button.
        panDelStudent.Visible = False
        deleteStudent()
        butDel.Enabled = True
    End Sub

    Private Sub butOKDelStudent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOKDelStudent.Load

    End Sub

    Private Sub butOk1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk1.Load

    End Sub

    Private Sub butDelStudentNo_button_Click() Handles butDelStudentNo.button_Click
        ' Cancels the delete: hides the confirmation panel and re-enables the delete button
        ' without touching any data.
        panDelStudent.Visible = False
        butDel.Enabled = True
    End Sub

    Private Sub butDelStudentNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDelStudentNo.Load

    End Sub
End Class
