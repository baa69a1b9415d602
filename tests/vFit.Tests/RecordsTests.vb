Imports Xunit
Imports System.IO
Imports Jet.OleDb

' The records jobs through the forms' own handlers, each on a database made fresh from v.sql beside the tests.
Public Class RecordsTests
    ''' <summary>
    ''' The database, v.sql and the student folders are all looked for beside the test binaries.
    ''' </summary>
    Private Shared ReadOnly Beside As String = Application.StartupPath

    Private Shared Function Fresh() As Global.vFit.Form1
        ' File.Delete does nothing when the file is missing. Removing v.mdb makes the program
        ' build a new one when the window opens.
        File.Delete(Path.Combine(Beside, "v.mdb"))
        ' the students' folders go; StudentFiles\TestShots, which ships with the program, stays
        For Each Folder As String In Directory.GetDirectories(Path.Combine(Beside, "StudentFiles"), "StudentFiles*")
            Directory.Delete(Folder, True)
        Next
        ' The window opens only after the clean-up, so its start finds no database and creates it.
        Return OpenMain()
    End Function

    Private Shared Function Find(ByVal parent As Control, ByVal name As String) As Control
        Return parent.Controls.Find(name, True)(0)
    End Function

    ' Presses a RoundButton as the mouse does (its label raises button_Click).
    Private Shared Sub Press(ByVal parent As Control, ByVal name As String)
        ' Like a RoundButton press, the mouse down is raised on the button's inner lButton label.
        GetType(Control).GetMethod("OnMouseDown", Hidden).Invoke(Find(Find(parent, name), "lButton"), {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    Private Shared Function Field(ByVal o As Object, ByVal name As String) As Object
        ' Public is added to the flags, so the same helper reads public and non-public instance
        ' fields.
        Return o.GetType().GetField(name, Hidden Or Reflection.BindingFlags.Public).GetValue(o)
    End Function

    ' Runs Act while each message box it raises is answered with Reply, as a user would; returns their texts.
    Private Shared Function Answering(ByVal Act As Action, Optional ByVal Reply As DialogResult = DialogResult.OK) As List(Of String)
        ' Message boxes are modal forms, so they are picked up from Application.OpenForms by a
        ' polling timer while Act blocks.
        Dim texts As New List(Of String), boxes As New List(Of Form)
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms
                                        ' The text is read from the box form's msgbox_text field,
                                        ' once per new box.
                                        If box.Modal And Not boxes.Contains(box) Then boxes.Add(box) : texts.Add(Field(box, "msgbox_text"))
                                    Next
                                    ' Setting DialogResult on a form shown with ShowDialog ends
                                    ' its modal loop with that result. Setting it again on later
                                    ' ticks changes nothing.
                                    boxes.ForEach(Sub(box) box.DialogResult = Reply)
                                End Sub
        answer.Start()
        Act()
        answer.Stop()
        ' Boxes are disposed for the same reason as in OpenMain, so no finalizer reaches for the
        ' main window later.
        boxes.ForEach(Sub(box) box.Dispose())
        Return texts
    End Function

    ' The first value of a query on v.mdb beside the tests.
    Private Shared Function Query(ByVal sql As String) As Object
        ' A new connection is opened for each query, so each reads what the program has written so
        ' far.
        Dim cn As New OleDbConnection("Data Source=" & Path.Combine(Beside, "v.mdb"))
        cn.Open()
        ' The first column of the first row is returned by assigning to the function's name.
        ' Counts come back as Long.
        Query = New OleDbCommand(sql, cn).ExecuteScalar()
        cn.Close()
    End Function

    Private Shared Function OpenUser(ByVal main As Global.vFit.Form1) As Global.vFit.frmUser
        Dim f As New Global.vFit.frmUser
        ' The window is tied to the main form before Show, because its handlers act through that
        ' reference.
        f.SetRef(main, 0)
        f.Show()
        Return f
    End Function

    ' Saves a student as a user does on the student panel: New, the name, OK; returns the ID given.
    Private Shared Function AddStudent(ByVal f As Global.vFit.frmUser, ByVal name As String, Optional ByVal city As String = "") As Integer
        ' New clears the fields, so OK inserts a new student instead of updating the chosen one.
        Press(f, "butNewUser")
        Find(f, "txtName").Text = name
        Find(f, "txtCity").Text = city
        Press(f, "butOk1")
        ' The new ID is read from the main window's uNameID, reached through the student window's
        ' fMain field.
        Return Field(Field(f, "fMain"), "uNameID")
    End Function

    ' A shot's record as the shot job stores it (Form1.insertShotData, feet and fps); returns the arguments, with
    ' the file names it gives back (18: video, 26/27: annotation video/flag).
    Private Shared Function Store(ByVal main As Global.vFit.Form1, ByVal user As Integer, ByVal session As String, ByVal nbr As Integer, ByVal ballFps As Double, ByVal carryFt As Double, Optional ByVal update As Boolean = False) As Object()
        ' insertShotData is private, so it is called by reflection with an argument array.
        Dim insert = GetType(Global.vFit.Form1).GetMethod("insertShotData", Hidden)
        ' Position 20 is built as value 1 of whatever enum that parameter has. The empty strings
        ' at 18, 26 and 27 are filled by the call, because Invoke copies ByRef results back into
        ' the array. The total, at 24, is the carry plus 60.
        Dim a() As Object = {user, session, "Driver 9.5", CStr(nbr), "None", "150", CStr(ballFps), "12.5", "2500", "2600", "-300", CStr(carryFt), "1.5", "6", "6.1", "90", "feet", "80", "", "Driving", [Enum].ToObject(insert.GetParameters()(20).ParameterType, 1), "-1.5", "2", "0.5", CStr(carryFt + 60), "9", "", "", "13", "60", "40", update}
        insert.Invoke(main, a)
        Return a
    End Function

    <Fact>
    Public Sub StudentOkSavesThenUpdatesAndAnEmptyNameIsRefused()
        Dim main = Fresh()
        Dim f = OpenUser(main)
        ' The database is new, so the first student gets ID 1.
        Assert.Equal(1, AddStudent(f, "Ann Lee", "Austin"))
        ' A new student defaults to Right-handed.
        Assert.Equal(1L, Query("SELECT count(*) FROM tCustomer WHERE Name = 'Ann Lee' AND City = 'Austin' AND Hand = 'Right-handed'"))
        ' Each student gets a folder named StudentFiles followed by the ID.
        Assert.True(Directory.Exists(Path.Combine(Beside, "StudentFiles", "StudentFiles1")))
        ' The caption has two spaces before the hand in brackets.
        Assert.Equal("Ann Lee  (Right-handed)", Find(main, "lCustName").Text)

        ' A second OK with the same student still chosen updates that row: the count stays 1 while
        ' city and hand change.
        Find(f, "txtCity").Text = "Dallas"
        CType(Find(f, "radleftHanded"), RadioButton).Checked = True
        Press(f, "butOk1")
        Assert.Equal(1L, Query("SELECT count(*) FROM tCustomer"))
        Assert.Equal("Dallas", Query("SELECT City FROM tCustomer WHERE ID = 1"))
        Assert.Equal("Left-handed", Query("SELECT Hand FROM tCustomer WHERE ID = 1"))

        Press(f, "butNewUser")
        ' An empty name raises one message box and saves nothing.
        Assert.Equal({"Enter Customer Name ..."}, Answering(Sub() Press(f, "butOk1")))
        Assert.Equal(1L, Query("SELECT count(*) FROM tCustomer"))
        f.Close()
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub FindListsMatchingStudentsAndFillsTheFieldsAndSessions()
        Dim main = Fresh()
        Dim f = OpenUser(main)
        AddStudent(f, "Ann Lee")
        Dim bob As Integer = AddStudent(f, "Bob Stone", "Dallas")
        Store(main, bob, "01/02/2025 Driving", 1, 220, 750)
        Store(main, bob, "01/03/2025 Irons", 1, 180, 480)
        ' The search text matches only the second student's name.
        Find(f, "txtSearch").Text = "sto"
        Press(f, "butFind")
        Dim results = CType(Find(f, "cmbResults"), ComboBox), sessions = CType(Find(f, "cmbSession"), ComboBox)
        Assert.Equal({"Bob Stone"}, results.Items.Cast(Of String))
        Assert.Equal("Bob Stone", Find(f, "txtName").Text)
        Assert.Equal("Dallas", Find(f, "txtCity").Text)
        ' The session stored last is listed first and is the one selected.
        Assert.Equal({"01/03/2025 Irons", "01/02/2025 Driving"}, sessions.Items.Cast(Of String))
        Assert.Equal("01/03/2025 Irons", sessions.Text)
        ' Choosing a found student also sets the main window's uNameID.
        Assert.Equal(bob, Field(main, "uNameID"))

        ' no match: the placeholder, and no student chosen (a following OK inserts a new one)
        Find(f, "txtSearch").Text = "zzz"
        Press(f, "butFind")
        Assert.Equal({"No Match ..."}, results.Items.Cast(Of String))
        Assert.Equal(0, Field(main, "uNameID"))
        ' the same in Japanese, with an empty placeholder
        Dim Culture = Threading.Thread.CurrentThread.CurrentUICulture
        ' The UI culture is changed only for this call and put back in Finally, so later tests run
        ' in their own culture.
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("ja-JP")
        Try
            ' In Japanese, no message box is raised either.
            Assert.Empty(Answering(Sub() Press(f, "butFind")))
        Finally
            Threading.Thread.CurrentThread.CurrentUICulture = Culture
        End Try
        ' The placeholder in Japanese is a single empty item.
        Assert.Equal({""}, results.Items.Cast(Of String))
        Assert.Equal(0, Field(main, "uNameID"))
        f.Close()
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub DeleteAsksThenRemovesTheStudentTheShotsAndTheFiles()
        Dim main = Fresh()
        Dim f = OpenUser(main)
        AddStudent(f, "Ann Lee")
        Dim bob As Integer = AddStudent(f, "Bob Stone")
        Dim folder As String = Path.Combine(Beside, "StudentFiles", "StudentFiles" & bob)
        ' Store returns its arguments, and index 18 holds the video file name it gave. An empty
        ' file of that name is written so its removal can be checked.
        Dim video As String = Store(main, bob, "01/02/2025 Driving", 1, 220, 750)(18)
        File.WriteAllText(Path.Combine(folder, video), "")
        Store(main, bob, "01/03/2025 Irons", 1, 180, 480)
        Find(f, "txtSearch").Text = "Bob"
        Press(f, "butFind")
        Press(f, "butDel")
        ' Delete only shows a confirmation panel; the student is still in the table.
        Assert.True(Find(f, "panDelStudent").Visible)
        Assert.Equal(1L, Query("SELECT count(*) FROM tCustomer WHERE Name = 'Bob Stone'"))
        Press(f, "butOKDelStudent")
        Assert.False(Find(f, "panDelStudent").Visible)
        ' Confirming removes the student's row, the shots of both sessions and the student's
        ' folder. The other student's row and folder stay.
        Assert.Equal(0L, Query("SELECT count(*) FROM tCustomer WHERE Name = 'Bob Stone'"))
        Assert.Equal(1L, Query("SELECT count(*) FROM tCustomer"))
        Assert.Equal(0L, Query("SELECT count(*) FROM tShotData"))
        Assert.False(Directory.Exists(folder))
        Assert.True(Directory.Exists(Path.Combine(Beside, "StudentFiles", "StudentFiles1")))
        f.Close()
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub ShotRecordIsInsertedNamedByItsIdAndUpdated()
        Dim main = Fresh()
        Find(main, "lActivity").Text = "Driving"
        Find(main, "llItem").Text = "Driver 9.5"
        Store(main, 1, "01/02/2025 Driving", 1, 220, 750)
        Dim a() As Object = Store(main, 1, "01/02/2025 Driving", 2, 225, 780)
        ' File names are today's yyMMdd stamp, an underscore and the record ID. The second record
        ' gets ID 2.
        Dim stem As String = Format(Now, "yyMMdd_") & "2"
        ' The shot's files are the video, the annotation video and the annotation flag.
        Assert.Equal({stem & ".avi", stem & "V.ann", stem & "F.ann"}, {a(18), a(26), a(27)})
        ' CurrRecId holds the ID of the row just inserted.
        Assert.Equal(2, main.CurrRecId)
        ' The ball image name uses the same stem with .bmp.
        Assert.Equal(stem & ".bmp", Query("SELECT BallFile FROM tShotData WHERE ID = 2"))
        ' Item and activity are stored as given, with carry and ball speed kept in feet and ft/s.
        Assert.Equal("Driver 9.5|Driving|780|225", Query("SELECT Item || '|' || Activity || '|' || Down_Range || '|' || Ball_Speed FROM tShotData WHERE ID = 2"))

        ' the second click of a shot updates its row (sShotData(shot).recID)
        Dim shots As Array = Array.CreateInstance(GetType(Global.vFit.Form1).GetNestedType("shotData", Hidden Or Reflection.BindingFlags.Public), 3)
        ' shotData is a structure, so GetValue returns a boxed copy. The field is set on that box
        ' and the box is written back to the array.
        Dim shot As ValueType = shots.GetValue(2)
        ' Setting recID 2 tells the update which row shot 2 was stored in.
        shot.GetType().GetField("recID").SetValue(shot, 2)
        shots.SetValue(shot, 2)
        ' The private sShotData is replaced by this three-slot array, so shot 2 indexes straight
        ' into it.
        GetType(Global.vFit.Form1).GetField("sShotData", Hidden).SetValue(main, shots)
        ' The last argument set to True updates row 2 instead of inserting a new row.
        a = Store(main, 1, "01/02/2025 Driving", 2, 225, 800, True)
        ' The update gives back the same file names the insert gave.
        Assert.Equal(stem & ".avi", a(18))
        Assert.Equal(2L, Query("SELECT count(*) FROM tShotData"))
        ' The total is the new carry plus 60: 800 + 60 = 860.
        Assert.Equal("800|860", Query("SELECT Down_Range || '|' || Total_Distance FROM tShotData WHERE ID = 2"))
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub ViewSessionLoadsTheShotsWithAveragesAndDeleteSessionRemovesThem()
        Dim main = Fresh()
        Dim f = OpenUser(main)
        Dim bob As Integer = AddStudent(f, "Bob Stone")
        Find(main, "llItem").Text = "Driver 9.5"
        ' Two shots go into one session and a third into another, whose video file is then
        ' created.
        Store(main, bob, "01/02/2025 Driving", 1, 220, 750)
        Store(main, bob, "01/02/2025 Driving", 2, 176, 600)
        Dim video As String = Store(main, bob, "01/03/2025 Irons", 1, 180, 480)(18)
        File.WriteAllText(Path.Combine(Beside, "StudentFiles", "StudentFiles" & bob, video), "")
        ' The first session's rows are backdated, so a later update names its files after that day
        ' rather than today.
        Query("UPDATE tShotData SET Date_Created = '2025-01-02 10:00:00' WHERE SessionName = '01/02/2025 Driving'")
        Find(f, "txtSearch").Text = "Bob"
        Press(f, "butFind")
        ' Index 1 is the second listed session, the one stored first with two shots.
        CType(Find(f, "cmbSession"), ComboBox).SelectedIndex = 1
        Press(f, "butViewSession")
        ' Viewing a session closes and disposes the student window.
        Assert.True(f.IsDisposed)
        Dim grid = CType(Find(main, "grdShot"), C1.Win.C1FlexGrid.C1FlexGrid)
        ' Two shots loaded make shot 2 the current one.
        Assert.Equal(2, main.CurrentShotNbr)
        Assert.Equal("Driving", Find(main, "lActivity").Text)
        Assert.Equal("Driver 9.5", Find(main, "llItem").Text)
        Assert.Equal("01/02/2025 Driving", main.CurrSessionName)
        ' two shots (ball speed 150 and 120 mph, carry 250 and 200 yards) under their item's average row
        Dim rows = Enumerable.Range(1, grid.Rows.Count - 1)
        ' The item's average row is the grid's only node row.
        Dim avg = rows.Single(Function(r) grid.Rows(r).IsNode)
        ' The average of the two ball speeds is (150 + 120) / 2 = 135, and of the two carries (250
        ' + 200) / 2 = 225.
        Assert.Equal(135.0, CDbl(grid.GetData(avg, "BallSpeed")), 1)
        Assert.Equal(225.0, CDbl(grid.GetData(avg, "Carry")), 1)
        ' 220 and 176 ft/s show as 150 and 120 mph, in the order stored.
        Assert.Equal({150.0, 120.0}, rows.Where(Function(r) r <> avg).Select(Function(r) Math.Round(CDbl(grid.GetData(r, "BallSpeed")), 1)))
        ' a second click on a shot of an earlier day gives back the files of that day
        Assert.Equal("250102_1.avi", Store(main, bob, "01/02/2025 Driving", 1, 220, 760, True)(18))

        ' Delete session: the chosen session's rows and files go, the other session stays
        f = OpenUser(main)
        Find(f, "txtSearch").Text = "Bob"
        Press(f, "butFind")
        ' When the window is opened again, the newest session is selected.
        Assert.Equal("01/03/2025 Irons", Find(f, "cmbSession").Text)
        ' The selected session's rows and its video file go at once, with no confirmation asked.
        Press(f, "butDelSession")
        Assert.Equal(0L, Query("SELECT count(*) FROM tShotData WHERE SessionName = '01/03/2025 Irons'"))
        Assert.Equal(2L, Query("SELECT count(*) FROM tShotData"))
        Assert.False(File.Exists(Path.Combine(Beside, "StudentFiles", "StudentFiles" & bob, video)))
        Assert.Equal({"01/02/2025 Driving"}, CType(Find(f, "cmbSession"), ComboBox).Items.Cast(Of String))
        ' deleteSession does the same for the session chosen
        video = Path.Combine(Beside, "StudentFiles", "StudentFiles" & bob, Query("SELECT VideoFile FROM tShotData WHERE ID = 1"))
        File.WriteAllText(video, "")
        ' deleteSession is private. It deletes whatever session is chosen, here the only one left.
        f.GetType().GetMethod("deleteSession", Hidden).Invoke(f, Nothing)
        Assert.Equal(0L, Query("SELECT count(*) FROM tShotData"))
        Assert.False(File.Exists(video))
        f.Close()
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub ActivityAndItemTreesAreEditedSavedAndReloadedInOrder()
        Dim main = Fresh()
        Dim f = OpenUser(main)
        Dim skills = CType(Find(f, "TreeSkill"), TreeView), items = CType(Find(f, "treeItem"), TreeView)
        ' a new node from the context menu, renamed as the user edits its label
        Dim Add = Function(tree As TreeView, menu As Integer, name As String) As TreeNode
                      ' Snapshots the nodes of two levels, so the one added by the menu can be
                      ' found by set difference.
                      Dim before = tree.Nodes.Cast(Of TreeNode).SelectMany(Function(n) n.Nodes.Cast(Of TreeNode).Concat({n})).ToList
                      ' Menu item 0 adds a node. PerformClick raises its Click as a user's choice
                      ' would.
                      tree.ContextMenu.MenuItems(menu).PerformClick()
                      Dim made = tree.Nodes.Cast(Of TreeNode).SelectMany(Function(n) n.Nodes.Cast(Of TreeNode).Concat({n})).Except(before).Single
                      ' BeginEdit shows the tree's label-edit TextBox, and EndEdit(False) commits
                      ' the text typed into it.
                      made.BeginEdit()
                      tree.Controls.OfType(Of TextBox).Single.Text = name
                      made.EndEdit(False)
                      ' The new node is selected, so the next menu action, such as delete, applies
                      ' to it.
                      tree.SelectedNode = made
                      Return made
                  End Function
        Add(skills, 0, "Putting")
        Add(skills, 0, "Driving")
        Add(skills, 0, "Chipping")
        ' Menu item 1 deletes the selected node, the last one added. Its confirmation box names it
        ' and is answered Yes.
        Assert.Equal({"Delete Category: Chipping"}, Answering(Sub() skills.ContextMenu.MenuItems(1).PerformClick(), DialogResult.Yes))
        Press(f, "butOkActivity1")
        ' Only two categories are saved, with Driving before Putting although Putting was added
        ' first.
        Assert.Equal("Driving,Putting", Query("SELECT group_concat(Skill) FROM lkuSkill"))

        Add(items, 0, "Woods")
        Add(items, 1, "Driver 9.5")
        Add(items, 1, "3 Wood")
        ' On the item tree, delete is menu item 2. It removes the item just added.
        Assert.Equal({"Delete Item: 3 Wood"}, Answering(Sub() items.ContextMenu.MenuItems(2).PerformClick(), DialogResult.Yes))
        Add(items, 0, "Irons")
        Add(items, 1, "7 Iron")
        ' The first item and first category are selected, and Save passes them to the main window.
        items.SelectedNode = items.Nodes(0).Nodes(0)
        skills.SelectedNode = skills.Nodes(0)
        ' Saving closes and disposes the student window.
        Press(f, "butSaveItem1")
        Assert.True(f.IsDisposed)
        ' Each saved row pairs a group with an item under it, and the deleted item is absent.
        Assert.Equal("Woods:Driver 9.5,Irons:7 Iron", Query("SELECT group_concat(Item || ':' || Club) FROM lkuItem"))
        Assert.Equal("Driving", Find(main, "lActivity").Text)
        Assert.Equal("Driver 9.5", Find(main, "llItem").Text)
        ' The session name becomes today's date as MM/dd/yyyy followed by the chosen activity.
        Assert.Equal(Format(Now, "MM/dd/yyyy") & " Driving", main.CurrSessionName)

        ' the next open reloads both lists in order and selects the main window's activity and item
        f = OpenUser(main)
        ' Find returns Control, and it is narrowed to TreeView by implicit conversion.
        skills = Find(f, "TreeSkill") : items = Find(f, "treeItem")
        Assert.Equal({"Driving", "Putting"}, skills.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal({"Woods", "Irons"}, items.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        ' The item added under Irons is reloaded under it.
        Assert.Equal("7 Iron", items.Nodes(1).Nodes(0).Text)
        ' Opening the window again selects the main window's current activity and item.
        Assert.Equal("Driving", skills.SelectedNode.Text)
        Assert.Equal("Driver 9.5", items.SelectedNode.Text)
        f.Close()
        CloseMain(main)
    End Sub

    ' "Select Item ..." with the item list empty: Save closes the window, the program goes on with no item.
    <Fact>
    Public Sub SaveItemWithNoItemChosenLeavesTheItemEmpty()
        Dim main = Fresh()
        Dim f = OpenUser(main)
        ' ItemTab_Click is private and takes no arguments here.
        f.GetType().GetMethod("ItemTab_Click", Hidden).Invoke(f, Nothing)
        ' The main window's item is set beforehand, so emptying it is seen to come from Save.
        Find(main, "llItem").Text = "Driver 9.5"
        Press(f, "butSaveItem1")
        Assert.True(f.IsDisposed)
        Assert.False(main.IsDisposed)
        ' With nothing chosen, the activity falls back to Practice and the item is emptied.
        Assert.Equal("Practice", Find(main, "lActivity").Text)
        Assert.Equal("", Find(main, "llItem").Text)
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub CompanyIsInsertedThenUpdatedItsLogoCopiedAndTheReportShowsIt()
        Dim main = Fresh()
        Dim logo As String = Path.Combine(Path.GetTempPath(), "fitlogo.bmp")
        ' A 40 by 20 bitmap is made in the temp folder as the logo to copy.
        Using b As New Bitmap(40, 20)
            b.Save(logo)
        End Using
        ' Any earlier copy is removed, so the later File.Exists proves this save made the copy.
        File.Delete(Path.Combine(Beside, "images", "fitlogo.bmp"))
        ' with no images folder the logo can't be copied: the error is shown, nothing is saved and the window stays
        Dim c As New Global.vFit.frmCompany
        c.SetRef(main)
        c.Show()
        Find(c, "txtLogoPath").Text = logo
        ' The images folder is moved away so the copy fails. Finally moves it back even if the
        ' assert throws.
        Directory.Move(Path.Combine(Beside, "images"), Path.Combine(Beside, "images.away"))
        Try
            ' The failed copy raises exactly one message box.
            Assert.Single(Answering(Sub() Press(c, "butUpdate")))
        Finally
            Directory.Move(Path.Combine(Beside, "images.away"), Path.Combine(Beside, "images"))
        End Try
        Assert.False(c.IsDisposed)
        ' Nothing was written to Company.
        Assert.Equal(0L, Query("SELECT count(*) FROM Company"))
        c.Close()

        c = New Global.vFit.frmCompany
        c.SetRef(main)
        c.Show()
        Find(c, "txtName").Text = "Fit Center"
        Find(c, "txtCity").Text = "Austin"
        Find(c, "cmbState").Text = "TX"
        Find(c, "txtLogoPath").Text = logo
        ' A successful save raises no message box and closes the window.
        Assert.Empty(Answering(Sub() Press(c, "butUpdate")))
        Assert.True(c.IsDisposed)
        Assert.True(File.Exists(Path.Combine(Beside, "images", "fitlogo.bmp")))
        Assert.Equal("Fit Center|Austin|TX", Query("SELECT CompanyName || '|' || City || '|' || State FROM Company"))

        c = New Global.vFit.frmCompany
        c.SetRef(main)
        c.Show()
        ' The window loads the saved company when it opens.
        Assert.Equal("Fit Center", Find(c, "txtName").Text)
        Assert.Equal("TX", Find(c, "cmbState").Text)
        Find(c, "txtName").Text = "Fit Center West"
        Assert.Empty(Answering(Sub() Press(c, "butUpdate")))
        ' Saving again updates the single row instead of adding one.
        Assert.Equal(1L, Query("SELECT count(*) FROM Company"))
        Assert.Equal("Fit Center West", Query("SELECT CompanyName FROM Company"))

        Dim r As New Global.vFit.frmReports
        ' Tying the reports window to the main form raises no message box.
        Assert.Empty(Answering(Sub() r.SetRef(main)))
        r.Show()
        Dim report = CType(Find(r, "CReports1"), cReports.cReports)
        ' The company line holds the name and "city, state".
        Assert.Contains("Fit Center West", Find(report, "lCompany").Text)
        Assert.Contains("Austin, TX", Find(report, "lCompany").Text)
        ' The report's logo has the 40 by 20 size of the copied bitmap.
        Assert.Equal(New Size(40, 20), report.CompanyLogo.Size)
        r.Close()
        CloseMain(main)
    End Sub
End Class
