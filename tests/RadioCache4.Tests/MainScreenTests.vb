Imports RadioCache4

''' <summary>The jobs of the main screen, frmRadio, driven through its own handlers.</summary>
Public Class MainScreenTests
    Implements IDisposable

    ''' <summary>The dialogs that the handlers showed; ShowDialog leaves them undisposed.</summary>
    Private oDialogs As New List(Of Form)

    ''' <summary>
    ''' xUnit makes a new instance for each test and calls Dispose after it, so the dialogs a test
    ''' caught are disposed when it ends.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        oDialogs.ForEach(Sub(d) d.Dispose())
    End Sub

    ''' <summary>Radios BK 1 to 3 of the test incident, BK 1 checked out to Ann Zed, O-200.</summary>
    Private Function OpenScreen() As frmRadio
        NewDatabase()
        Sql("INSERT INTO Radio (incidentId, radioCache, radioNbr, radioTypeId) VALUES (1, 'BK', 1, 1), (1, 'BK', 2, 1), (1, 'BK', 3, 1)")
        ' History row 1 is the open check-out of BK 1, and the Radio row links to it through
        ' historyId = 1. A new check-out therefore gets History row 2.
        Sql("INSERT INTO History (incidentId, radioCache, radioNbr, radioTypeId, firstName, lastName, checkOutDate) VALUES (1, 'BK', 1, 1, 'Ann', 'Zed', '12/01/2026')")
        Sql("UPDATE Radio SET firstName = 'Ann', lastName = 'Zed', phone = '303-555-0101', resourceNbr1 = 'O', resourceNbr2 = '200', unit = 'CA-KRN', microphone = 'Y', checkOutDate = '12/01/2026', historyId = 1 WHERE id = 1")
        Dim wForm As New frmRadio
        wForm.Show()
        Return wForm
    End Function

    ''' <summary>Runs aAction on the form of type T as soon as a handler has shown it with ShowDialog.</summary>
    Private Sub OnDialog(Of T As Form)(aAction As Action(Of T))
        ' A click that shows a dialog blocks in ShowDialog until the dialog closes, so this timer
        ' is set up before the click. Its ticks run on the UI thread inside the dialog's message
        ' loop, polling every 100 ms for the form.
        Dim wTimer As New Timer With {.Interval = 100}
        AddHandler wTimer.Tick, Sub()
                                    Dim wForm As T = Application.OpenForms.OfType(Of T).FirstOrDefault()
                                    If wForm Is Nothing Then Exit Sub
                                    ' Disposing the timer stops it, so the action runs once. The
                                    ' form is recorded before the action so it is disposed even if
                                    ' the action throws.
                                    wTimer.Dispose()
                                    oDialogs.Add(wForm)
                                    aAction(wForm)
                                End Sub
        wTimer.Start()
    End Sub

    Private Sub FillCheckOut(aForm As frmRadio, aDate As String, aFirst As String, aLast As String, aRes1 As String, aRes2 As String)
        aForm.txtDate.Text = aDate
        aForm.txtFirstName.Text = aFirst
        aForm.txtLastName.Text = aLast
        aForm.txtResNbr1.Text = aRes1
        aForm.txtResNbr2.Text = aRes2
    End Sub

    <Fact>
    Public Sub CheckOutUpdatesTheRadioAndOpensOneHistoryRow()
        Dim wForm As frmRadio = OpenScreen()
        ' Index 2 is BK 3, which is free. btnSetDate fills txtDate with today's date, which the
        ' save stores as MM/dd/yyyy.
        wForm.cmbRadio.SelectedIndex = 2
        wForm.btnSetDate.PerformClick()
        ' The lower-case "e" is saved as "E", as the expected Radio row shows.
        FillCheckOut(wForm, wForm.txtDate.Text, "Bo", "O'Hara", "e", "12")
        wForm.rbMagYes.Checked = True
        wForm.txtAssignment.Text = "Div A"
        Answering(Sub() wForm.btnSave.PerformClick())
        Assert.Equal("Update Successful", LastMessage())
        ' The new check-out opens History row 2, and the Radio row points to it through historyId.
        Assert.Equal("O'Hara|E|12|Y|Div A|" & Format(Now, "MM/dd/yyyy") & "|2", Scalar("SELECT lastName || '|' || resourceNbr1 || '|' || resourceNbr2 || '|' || magMount || '|' || assignment || '|' || checkOutDate || '|' || historyId FROM Radio WHERE id = 3"))
        Assert.Equal("BK|3|O'Hara", Scalar("SELECT radioCache || '|' || radioNbr || '|' || lastName FROM History WHERE historyId = 2"))

        ' Saving the radio shown again changes that radio and opens no second History row
        wForm.txtPhone.Text = "303-555-0199"
        Answering(Sub() wForm.btnSave.PerformClick())
        Assert.Equal("303-555-0199", Scalar("SELECT phone FROM Radio WHERE id = 3"))
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM History"))
        ' Radio BK 1 keeps its own person and phone.
        Assert.Equal("Zed|303-555-0101", Scalar("SELECT lastName || '|' || phone FROM Radio WHERE id = 1"))
        wForm.Close()
    End Sub

    ''' <summary>
    ''' Each row breaks one rule on the free radio BK 2 and expects its message. The count of named
    ''' radios stays 1 (Ann Zed's), so nothing was written.
    ''' </summary>
    <Theory>
    <InlineData("", "Bo", "Lee", "O", "1", "Date Missing, needs format m/d/yyyy")>
    <InlineData("12/01/2026", "", "Lee", "O", "1", "First Name Is missing")>
    <InlineData("12/01/2026", "Bo", "", "O", "1", "Last Name Is missing")>
    <InlineData("12/41/2026", "Bo", "Lee", "O", "1", "Date field Is Not a valid Date")>
    <InlineData("12/01/2026", "Bo", "Lee", "", "1", "Resource Number is required")>
    <InlineData("12/01/2026", "Bo", "Lee", "5", "1", "The first character of Resource Nbr MUST be alphanumeric")>
    <InlineData("12/01/2026", "Bo", "Lee", "O", "1a", "The second character of Resource Nbr MUST be numeric")>
    <InlineData("12/01/2026", "Bo", "Bad Radio", "O", "1", "This is a Bad Radio and can NOT be checked out.")>
    Public Sub SaveRefusesAndWritesNothing(aDate As String, aFirst As String, aLast As String, aRes1 As String, aRes2 As String, aMessage As String)
        Dim wForm As frmRadio = OpenScreen()
        wForm.cmbRadio.SelectedIndex = 1
        FillCheckOut(wForm, aDate, aFirst, aLast, aRes1, aRes2)
        Answering(Sub() wForm.btnSave.PerformClick())
        Assert.Equal(aMessage, LastMessage())
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Radio WHERE LENGTH(lastName) > 0"))
        wForm.Close()
    End Sub

    <Fact>
    Public Sub SaveWithNoRadioCacheIsRefused()
        ' There are no Radio rows, so the screen has no radio cache to save to.
        NewDatabase()
        Dim wForm As New frmRadio
        wForm.Show()
        FillCheckOut(wForm, "12/01/2026", "Bo", "Lee", "O", "1")
        Answering(Sub() wForm.btnSave.PerformClick())
        Assert.StartsWith("No RADIO CACHE Information", LastMessage())
        wForm.Close()
    End Sub

    <Fact>
    Public Sub TheFourListsShowTheirRowsAndChoosingOneFillsTheForm()
        Dim wForm As frmRadio = OpenScreen()
        ' Radios 4 and 5 are a cell phone (type 3) and a satellite phone (type 4) with numbers but
        ' no radio number. Radio 2 is given a person, so two names get listed.
        Sql("INSERT INTO Radio (incidentId, radioCache, radioTypeId, cellSatNbr) VALUES (1, 'Cell', 3, '555-0100'), (1, 'Sate', 4, '555-0200')")
        Sql("UPDATE Radio SET firstName = 'Cy', lastName = 'Abe', resourceNbr1 = 'E', resourceNbr2 = '7' WHERE id = 2")
        ' Refresh reloads the lists from the rows added after the screen opened.
        wForm.mnuFile_RefreshData.PerformClick()
        ' There are five entries: the three BK radios and the two phones.
        Assert.Equal(5, wForm.cmbRadio.Items.Count)
        ' Only radios with a person appear, in ascending order: Abe before Zed and E-7 before
        ' O-200.
        Assert.Equal({"Cy Abe     BK 2", "Ann Zed     BK 1"}, wForm.cmbName.Items.Cast(Of String).ToArray())
        Assert.Equal({"E-7     BK 2", "O-200     BK 1"}, wForm.cmbResource.Items.Cast(Of String).ToArray())
        Assert.Equal({"Cell 555-0100", "Sate 555-0200"}, wForm.cmbCellSate.Items.Cast(Of String).Select(Function(s) Trim(s)).ToArray())

        ' Index 1 is Ann Zed, so the form fills from radio BK 1, and its microphone 'Y' checks
        ' rbMicYes.
        wForm.cmbName.SelectedIndex = 1
        Assert.Equal({"1", "Zed", "O", "200", "CA-KRN"}, {wForm.txtRadioNumber.Text, wForm.txtLastName.Text, wForm.txtResNbr1.Text, wForm.txtResNbr2.Text, wForm.txtUnit.Text})
        Assert.True(wForm.rbMicYes.Checked)
        wForm.cmbCellSate.SelectedIndex = 1
        Assert.Equal("555-0200", wForm.txtCellSate.Text)
        ' The type name comes from radio type 4.
        Assert.Equal("Satellite Phone", wForm.txtRadioType.Text)
        wForm.Close()
    End Sub

    <Fact>
    Public Sub CheckInClearsTheRadioAndStampsItsHistoryRow()
        Dim wForm As frmRadio = OpenScreen()
        wForm.cmbName.SelectedIndex = 0
        ' Answer is the reply given to the confirmation that check-in asks for.
        Answer = "Yes"
        Answering(Sub() wForm.btnCheckIn.PerformClick())
        Assert.Contains("Ann Zed", LastMessage())
        ' Check-in empties the person and resets leatherCase to Y, microphone to N and historyId
        ' to 0.
        Assert.Equal("|Y|N|0", Scalar("SELECT lastName || '|' || leatherCase || '|' || microphone || '|' || historyId FROM Radio WHERE id = 1"))
        ' The open History row is stamped with today's date.
        Assert.Equal(Format(Now, "MM/dd/yyyy"), Scalar("SELECT checkInDate FROM History WHERE historyId = 1"))
        ' No radio is checked out any more, so the name list is empty.
        Assert.Empty(wForm.cmbName.Items)
        wForm.Close()
    End Sub

    <Fact>
    Public Sub CheckInRefusals()
        Dim wForm As frmRadio = OpenScreen()
        wForm.cmbName.SelectedIndex = 0
        ' Answering No leaves the radio checked out.
        Answer = "No"
        Answering(Sub() wForm.btnCheckIn.PerformClick())
        Assert.Equal("Zed", Scalar("SELECT lastName FROM Radio WHERE id = 1"))

        ' Emptying the last name on the form makes check-in refuse, and "Bad Radio" as the name is
        ' refused as well. History row 1 is never stamped.
        wForm.txtLastName.Text = ""
        Answering(Sub() wForm.btnCheckIn.PerformClick())
        Assert.Equal("This Radio Cache Item is not checked out", LastMessage())
        wForm.txtLastName.Text = "Bad Radio"
        Answering(Sub() wForm.btnCheckIn.PerformClick())
        Assert.Equal("This is a Bad Radio and can NOT be checked in.", LastMessage())
        Assert.Equal("", Scalar("SELECT checkInDate FROM History WHERE historyId = 1"))
        wForm.Close()
    End Sub

    <Fact>
    Public Sub CheckInThatTheDatabaseRefusesShowsTheErrorAndChangesNothing()
        Dim wForm As frmRadio = OpenScreen()
        wForm.cmbName.SelectedIndex = 0
        ' A second connection holding an exclusive lock makes the check-in's write fail with
        ' SQLite's "database is locked". The lock is released at End Using, before the asserts
        ' read the database.
        Using wLock As New System.Data.SQLite.SQLiteConnection("Data Source=" & gDB_path)
            wLock.Open()
            Using wCmd As New System.Data.SQLite.SQLiteCommand("BEGIN EXCLUSIVE", wLock)
                wCmd.ExecuteNonQuery()
            End Using
            Answer = "Yes"
            Answering(Sub() wForm.btnCheckIn.PerformClick())
        End Using
        Assert.Contains("database is locked", LastMessage())
        ' Neither the Radio row nor its History row changed.
        Assert.Equal("Zed|", Scalar("SELECT Radio.lastName || '|' || checkInDate FROM Radio JOIN History USING (historyId) WHERE id = 1"))
        wForm.Close()
    End Sub

    <Fact>
    Public Sub CheckInOfTheLastNameListedAfterASaveFromThatListShowsTheFirstRadio()
        Dim wForm As frmRadio = OpenScreen()
        ' BK 2 is checked out to Cy Abe, so after the refresh the name list reads Abe, then Zed,
        ' and index 1 is Ann Zed on BK 1.
        Sql("UPDATE Radio SET firstName = 'Cy', lastName = 'Abe', resourceNbr1 = 'E', resourceNbr2 = '7', checkOutDate = '12/02/2026' WHERE id = 2")
        wForm.mnuFile_RefreshData.PerformClick()
        wForm.cmbName.SelectedIndex = 1
        ' The save from the name list is followed by a check-in of BK 1 answered Yes. Afterwards
        ' the form shows BK 1 with no last name.
        Answering(Sub() wForm.btnSave.PerformClick())
        Answer = "Yes"
        Answering(Sub() wForm.btnCheckIn.PerformClick())
        Assert.Equal("", Scalar("SELECT lastName FROM Radio WHERE id = 1"))
        Assert.Equal({"BK", "1", ""}, {wForm.txtRadioCache.Text, wForm.txtRadioNumber.Text, wForm.txtLastName.Text})
        wForm.Close()
    End Sub

    <Fact>
    Public Sub CopyAndCheckInAfterTheEquipmentDialogSavedActOnTheRadioShown()
        Dim wForm As frmRadio = OpenScreen()
        ' This is the only equipment type, so the item added in the dialog uses it.
        Sql("INSERT INTO EquipType (nfesNbr, equipTypeDesc, weight) VALUES ('004390', 'Repeater Kit', 40)")
        wForm.cmbRadio.SelectedIndex = 0
        ' The handler is registered before the menu click because the click blocks until the
        ' dialog closes. It adds kit R1 and closes the dialog.
        OnDialog(Of frmEquip)(Sub(d)
                                  d.txtKit.Text = "R1"
                                  d.btnAdd.PerformClick()
                                  d.btnClose.PerformClick()
                              End Sub)
        wForm.mnuEquipment_Equip.PerformClick()
        ' Copy and check-in after the dialog still act on BK 1, whose History row gets today's
        ' date.
        wForm.mnuTransfer_Copy.PerformClick()
        Answer = "Yes"
        Answering(Sub() wForm.btnCheckIn.PerformClick())
        Assert.Equal(Format(Now, "MM/dd/yyyy"), Scalar("SELECT checkInDate FROM History WHERE historyId = 1"))
        wForm.Close()
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDatabaseAndProgramDirectoryNamesIt()
        Dim wForm As frmRadio = OpenScreen()
        Answering(Sub() wForm.mnuFile_BackupDB.PerformClick())
        Assert.Equal("Backup Successfully Completed", LastMessage())
        ' The backup sits in gPath under the database file name with the date appended as
        ' _yyyy-MM-dd.
        Assert.True(IO.File.Exists(IO.Path.Combine(gPath, "RadioCache4.db" & Format(Now, "_yyyy-MM-dd"))))
        Answering(Sub() wForm.mnuFile_DatabaseName.PerformClick())
        Assert.Equal("Program Directory:  " & gPath & vbCrLf & vbCrLf & "Database Name:  RadioCache4.db", LastMessage())
        wForm.Close()
    End Sub

    <Fact>
    Public Sub PasteFillsTheFormWithTheCopiedPersonAndNeedsACopyFirst()
        Dim wForm As frmRadio = OpenScreen()
        ' Paste before any Copy is refused.
        Answering(Sub() wForm.mnuTransfer_Paste.PerformClick())
        Assert.Equal("Nothing to Paste, you need to COPY first", LastMessage())
        wForm.cmbRadio.SelectedIndex = 0
        wForm.mnuTransfer_Copy.PerformClick()
        wForm.cmbRadio.SelectedIndex = 2
        ' The copy taken from BK 1 fills BK 3's form with Ann Zed's details and microphone, while
        ' the radio number stays 3.
        wForm.mnuTransfer_Paste.PerformClick()
        Assert.Equal({"3", "Ann", "Zed", "303-555-0101", "O", "200", "CA-KRN"}, {wForm.txtRadioNumber.Text, wForm.txtFirstName.Text, wForm.txtLastName.Text, wForm.txtPhone.Text, wForm.txtResNbr1.Text, wForm.txtResNbr2.Text, wForm.txtUnit.Text})
        Assert.True(wForm.rbMicYes.Checked)
        wForm.Close()
    End Sub

    <Fact>
    Public Sub MarkDefectiveIsRefusedWhileCheckedOutThenYesMarksAndNoClears()
        Dim wForm As frmRadio = OpenScreen()
        wForm.cmbRadio.SelectedIndex = 0
        ' BK 1 is checked out, so marking it defective is refused.
        Answering(Sub() wForm.menuRadio_Defective.PerformClick())
        Assert.Equal("Radio MUST be checked back in before labeling it defective", LastMessage())

        wForm.cmbRadio.SelectedIndex = 1
        ' Yes with a reason marks BK 2 with defective Y, last name "Bad Radio", the reason and a
        ' date in MM/dd/yy.
        OnDialog(Of frmDefective)(Sub(d)
                                      d.rbYes.Checked = True
                                      d.txtReason.Text = "Won't key up"
                                      d.btnSave.PerformClick()
                                  End Sub)
        Answering(Sub() wForm.menuRadio_Defective.PerformClick())
        Assert.Equal("Y|Bad Radio|Won't key up|" & Format(Now, "MM/dd/yy"), Scalar("SELECT defective || '|' || lastName || '|' || defectiveReason || '|' || defectiveDate FROM Radio WHERE id = 2"))
        wForm.cmbRadio.SelectedIndex = 1
        ' Selecting the radio again shows the bad radio with a red last name box.
        Assert.Equal(Color.Red, wForm.txtLastName.BackColor)

        ' Saving the dialog without choosing Yes clears the mark, the name and the reason.
        OnDialog(Of frmDefective)(Sub(d) d.btnSave.PerformClick())
        Answering(Sub() wForm.menuRadio_Defective.PerformClick())
        Assert.Equal("N||", Scalar("SELECT defective || '|' || lastName || '|' || defectiveReason FROM Radio WHERE id = 2"))
        wForm.Close()
    End Sub

    <Fact>
    Public Sub AboutShowsWhatTheMainScreenHandsIt()
        Dim wForm As frmRadio = OpenScreen()
        Dim wShown As String = ""
        ' The dialog's texts are read while it is open and asserted after the menu click returns.
        OnDialog(Of DORSARA.frmAbout)(Sub(d)
                                          wShown = String.Join("|", d.Text, d.lblDLLversion.Text, d.lblDataVersion.Text, d.lblCopyright.Text, d.txtCompany.Lines(0))
                                          d.btnOK.PerformClick()
                                      End Sub)
        ' The data version the About box shows is taken from gDB_versionDB.
        gDB_versionDB = "4.4"
        wForm.mnuHelp_About.PerformClick()
        Assert.Equal("About Radio Cache|DLL Version:  " & oFun.GetDLLversion() & "|Data Version:  4.4|Copyright 2020-2022 by Example Software, Inc.|Example Software, Inc.", wShown)
        wForm.Close()
    End Sub

End Class
