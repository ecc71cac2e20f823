''' <summary>
''' Drives the program's forms as frmMain does, on data files of the tests' own.
''' </summary>
Public Class InspectorTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own new temporary folder, so the data files, the schema copy and
    ''' any file the feedback service writes never mix between tests.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())

    ''' <summary>
    ''' frmMain's shared fields outlive the test instance, so the address that a test may have set
    ''' is cleared and the test's folder is removed with everything in it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        frmMain.xmlWebService = Nothing
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Writes a data file of the given Feedback rows (ID, StoreSection, Part, DefectScope, ScopeID,
    ''' DefectType, RichInk) beside a copy of the shipped schema, and points frmMain at them.
    ''' </summary>
    Private Sub WriteData(ByVal ParamArray rows()() As Object)
        Directory.CreateDirectory(folder)
        ' The paths are shared fields of frmMain, so every form and Item created later in the test
        ' reads and writes the files in this folder.
        frmMain.dataSchema = Path.Combine(folder, "feedback.xsd")
        frmMain.dataSource = Path.Combine(folder, "feedback.xml")
        ' The schema is copied from the test's build folder so the file is written with the
        ' shipped column types and order.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "feedback.xsd"), frmMain.dataSchema)
        Dim data As New DataSet()
        data.ReadXmlSchema(frmMain.dataSchema)
        For Each row As Object() In rows
            ' Rows.Add fills columns by position, so each row array must follow the schema order:
            ' ID, StoreSection, Part, DefectScope, ScopeID, DefectType, RichInk.
            data.Tables("Feedback").Rows.Add(row)
        Next
        data.WriteXml(frmMain.dataSource)
        ' An empty shared DataSet replaces any left over from an earlier test.
        frmMain.ds = New DataSet()
    End Sub

    ''' <summary>
    ''' Joins sub-items 1 to 3 of a list row with "|". For example, row "a" is expected to give
    ''' "Kitchen|Juice(A)|Major".
    ''' </summary>
    Private Shared Function Labels(ByVal main As frmMain, ByVal index As Integer) As String
        Dim item As ListViewItem = main.lvwItems.Items(index)
        Return item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text
    End Function

    <Fact>
    Public Sub StartListsTheRowsOfTheDataFile()
        WriteData(New Object() {"a", 3, 7, 0, "S1", 2, ""}, New Object() {"b", 0, 10, 1, "S2", 3, "note"})
        Dim main As New frmMain()
        Assert.Equal(2, main.lvwItems.Items.Count)
        Assert.Equal("a", main.lvwItems.Items(0).Text)
        Assert.Equal("Kitchen|Juice(A)|Major", Labels(main, 0))
        Assert.Equal("Front(Lobby)|Snack(Pump)|Critical", Labels(main, 1))
    End Sub

    Private Shared Function ReadRows() As DataRowCollection
        Dim data As New DataSet()
        ' The file is read without its schema, so every column comes back as a string. That is why
        ' the tests compare against values such as "5" rather than 5.
        data.ReadXml(frmMain.dataSource)
        Return data.Tables("Feedback").Rows
    End Function

    ''' <summary>
    ''' Shows an item form on the given item as frmMain does, lets the test fill it, and closes it.
    ''' </summary>
    Private Shared Sub EditItem(ByVal main As frmMain, ByVal item As Item, ByVal fill As Action(Of frmItem))
        Dim form As New frmItem(main, item)
        form.Show()
        fill(form)
        ' Closing the form is what stores its values. The tests read the data file only after
        ' this, and no test calls Save before it.
        form.Close()
    End Sub

    <Fact>
    Public Sub NewItemAddsOneRowWithThePickedValuesAndNotes()
        WriteData(New Object() {"a", 3, 7, 0, "S1", 2, ""})
        Dim main As New frmMain()
        Dim item As New Item()
        EditItem(main, item, Sub(form)
                                 form.cboStoreSection.SelectedIndex = 4
                                 form.cboPart.SelectedIndex = 6
                                 form.cboDefectScope.SelectedIndex = 2
                                 form.txtScopeID.Text = "P-17"
                                 form.cboDefectType.SelectedIndex = 1
                                 form.txtNotes.Text = "leaking"
                             End Sub)
        ' Saving the same item again edits its row.
        item.Save()
        Dim rows As DataRowCollection = ReadRows()
        Assert.Equal(2, rows.Count)
        ' The new row is last, under the ID the item was given, and the notes land in the RichInk
        ' column.
        Assert.Equal(New Object() {item.ID, "4", "6", "2", "P-17", "1", "leaking"}, rows(1).ItemArray)
    End Sub

    <Fact>
    Public Sub OpenShowsTheSavedItemAndSavesChangesToTheSameRow()
        WriteData(New Object() {"a", 3, 7, 0, "S1", 2, ""}, New Object() {"b", 5, 9, 1, "S2", 3, "cracked"})
        Dim main As New frmMain()
        Dim item As New Item()
        ' Loading row "b" first makes the form open on its values. Each stored number is the index
        ' the matching combo box shows, for example StoreSection 5 gives SelectedIndex 5.
        item.GetByID("b")
        EditItem(main, item, Sub(form)
                                 Assert.Equal(5, form.cboStoreSection.SelectedIndex)
                                 Assert.Equal(9, form.cboPart.SelectedIndex)
                                 Assert.Equal(1, form.cboDefectScope.SelectedIndex)
                                 Assert.Equal("S2", form.txtScopeID.Text)
                                 Assert.Equal(3, form.cboDefectType.SelectedIndex)
                                 Assert.Equal("cracked", form.txtNotes.Text)
                                 form.cboPart.SelectedIndex = 0
                                 form.txtNotes.Text = "fixed"
                             End Sub)
        Dim rows As DataRowCollection = ReadRows()
        Assert.Equal(2, rows.Count)
        ' Still two rows, with row "b" changed in place at index 1: Part 9 becomes 0 and the notes
        ' become "fixed".
        Assert.Equal(New Object() {"b", "5", "0", "1", "S2", "3", "fixed"}, rows(1).ItemArray)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRowFromTheDataFileAndTheList()
        WriteData(New Object() {"a", 3, 7, 0, "S1", 2, ""}, New Object() {"b", 5, 9, 1, "S2", 3, ""})
        Dim main As New frmMain()
        main.Show()
        main.lvwItems.Items(0).Selected = True
        main.mitDelete.PerformClick()
        Assert.Equal(1, main.lvwItems.Items.Count)
        Assert.Equal("b", main.lvwItems.Items(0).Text)
        Dim rows As DataRowCollection = ReadRows()
        Assert.Equal(1, rows.Count)
        Assert.Equal("b", rows(0)("ID"))
        main.Close()
    End Sub

    <Fact>
    Public Sub GetAllReloadsTheRowsFromTheDataFile()
        WriteData(New Object() {"a", 3, 7, 0, "S1", 2, ""})
        Dim main As New frmMain()
        ' This row exists only in memory. GetAll rereads the file, so only row "a" is returned.
        frmMain.ds.Tables("Feedback").Rows.Add("stray", 0, 0, 0, "", 0, "")
        Dim rows As DataRowCollection = New Item().GetAll().Tables("Feedback").Rows
        Assert.Equal(1, rows.Count)
        Assert.Equal("a", rows(0)("ID"))
    End Sub

    <Fact>
    Public Sub EditMenuActsOnTheFocusedTextBox()
        ' No rows are given, but the call is still needed to set the shared paths and write an
        ' empty data file.
        WriteData()
        Dim main As New frmMain()
        EditItem(main, New Item(), Sub(form)
                                       form.txtScopeID.Text = "AB12"
                                       form.txtScopeID.Focus()
                                       ' DoEvents lets the pending focus messages and their
                                       ' handlers run before the height is read. Focus on the text
                                       ' box gives 166, and focus on a combo box gives 246.
                                       Application.DoEvents()
                                       Assert.Equal(166, form.tabControl.Height)
                                       form.txtScopeID.SelectAll()
                                       form.mitEditCut.PerformClick()
                                       Assert.Equal("", form.txtScopeID.Text)
                                       form.mitPaste.PerformClick()
                                       Assert.Equal("AB12", form.txtScopeID.Text)
                                       ' Selecting "AB" and clearing it leaves "12", after the cut
                                       ' and paste have put "AB12" back through the clipboard.
                                       form.txtScopeID.Select(0, 2)
                                       form.mitClear.PerformClick()
                                       Assert.Equal("12", form.txtScopeID.Text)
                                       form.cboPart.Focus()
                                       Application.DoEvents()
                                       Assert.Equal(246, form.tabControl.Height)
                                   End Sub)
    End Sub

    ''' <summary>
    ''' Runs the action and returns the text of the message box that it shows.
    ''' </summary>
    Private Shared Function MessageShownBy(ByVal action As Action) As String
        Dim message As String = Nothing
        ' The message box is modal: a timer reads its text and closes it.
        Dim timer As New Timer()
        ' The message box runs its own modal loop, and the timer ticks inside that loop. After 200
        ' ms it stops itself, so it fires at most once. It treats the newest open form as the box,
        ' reads the box's private msgbox_text field and closes it, which lets the action return.
        ' If no box appears, the result stays Nothing.
        timer.Interval = 200
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   Dim box As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                   message = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                   box.Close()
                               End Sub
        Try
            timer.Start()
            action()
        Finally
            ' The timer is disposed even when the action throws, so a late tick cannot close some
            ' other form.
            timer.Dispose()
        End Try
        Return message
    End Function

    <Fact>
    Public Sub SynchronizeSendsTheRowsToTheAddressSetInOptions()
        WriteData(New Object() {"a", 3, 7, 0, "S1", 2, ""}, New Object() {"b", 5, 9, 1, "S2", 3, "cracked"})
        ' Port 0 lets the system pick a free loopback port. The listener is stopped at once, so
        ' the address is known but nothing answers it until the service starts.
        Dim port As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        port.Start()
        Dim address As String = "http://localhost:" & CType(port.LocalEndpoint, Net.IPEndPoint).Port & "/feedback/feedback.asmx"
        port.Stop()
        Dim main As New frmMain()
        Dim options As New frmOptions(main)
        options.Show()
        options.txtXMLWebService.Text = address
        options.Close()
        ' A new options form showing the address proves that closing the first one kept it.
        Assert.Equal(address, New frmOptions(main).txtXMLWebService.Text)
        ' Nothing listens at the address yet.
        Assert.Equal("Feedback could not be synchronized!", MessageShownBy(AddressOf main.mitToolsSynchronize.PerformClick))
        Dim service As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FeedbackService.exe") & """ " & address)
        ' The service writes <user>.xml into its working folder, which is this test's folder.
        service.WorkingDirectory = folder
        service.UseShellExecute = False
        service.RedirectStandardOutput = True
        Dim standIn As Process = Process.Start(service)
        Try
            ' The service prints its "Listening on" line only after its listener has started, so
            ' waiting for that line keeps the next request from arriving too early.
            standIn.StandardOutput.ReadLine()
            Assert.Equal("Feedback synchronized using XML Web Services!", MessageShownBy(AddressOf main.mitToolsSynchronize.PerformClick))
            Assert.Equal("InsertFeedback: user demouser, 2 rows stored", standIn.StandardOutput.ReadLine())
            Dim stored As New DataSet()
            stored.ReadXml(Path.Combine(folder, "demouser.xml"))
            Assert.Equal(2, stored.Tables("Feedback").Rows.Count)
            ' Both sides are read without a schema, so the string values of the second row must
            ' match exactly.
            Assert.Equal(ReadRows()(1).ItemArray, stored.Tables("Feedback").Rows(1).ItemArray)
            ' A folder where the service stores the rows makes it answer that it stored nothing.
            File.Delete(Path.Combine(folder, "demouser.xml"))
            ' A folder with the file's name makes WriteXml throw in the service. The service then
            ' answers False, which the client reports as a failure.
            Directory.CreateDirectory(Path.Combine(folder, "demouser.xml"))
            Assert.Equal("Feedback could not be synchronized!", MessageShownBy(AddressOf main.mitToolsSynchronize.PerformClick))
        Finally
            ' The service loops forever, so it has to be killed.
            standIn.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub AboutLinkSaysWhenNoBrowserCanOpenTheWebPage()
        WriteData()
        Dim main As New frmMain()
        Dim about As New frmAbout(main)
        about.Show()
        Dim message As String
        ' With no program on the path, nothing can open the link.
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        ' The path points at the empty test folder, so no browser program can be found. It is
        ' restored even if the click throws.
        Environment.SetEnvironmentVariable("PATH", folder)
        Try
            ' A Label has no PerformClick, so its protected OnClick is invoked through reflection
            ' to raise the click.
            message = MessageShownBy(Sub() about.lblURL.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(about.lblURL, New Object() {EventArgs.Empty}))
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
        Assert.Equal("Could not open web page!", message)
        about.Close()
    End Sub

End Class
