Imports RadioCache4

''' <summary>The forms of the Radio and Cell/Satellite Phones menus.</summary>
Public Class RadioMenuTests

    ''' <summary>The rows of a grid, each as its cells joined by "|".</summary>
    Private Function Rows(aGrid As DataGridView) As String()
        ' Cell values are joined in column order; String.Join writes a null value as an empty
        ' string.
        Return aGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))).ToArray()
    End Function

    ''' <summary>The radio list of a new main screen.</summary>
    Private Function MainList() As String()
        ' A fresh main screen shows what the database now holds.
        Dim wMain As New frmRadio
        wMain.Show()
        MainList = wMain.cmbRadio.Items.Cast(Of String).Select(Function(s) Trim(s)).ToArray()
        wMain.Close()
    End Function

    <Fact>
    Public Sub AddingACacheMakesOneRadioPerNumber()
        NewDatabase()
        Dim wForm As New frmCacheAdd
        wForm.Show()
        wForm.txtRadioCache.Text = "BK"
        wForm.nudFirstNbr.Value = 3
        wForm.nudLastNbr.Value = 5
        ' The value is given as a Long so it equals the 64-bit type ids that SQLite returns.
        wForm.cmbRadioType.SelectedValue = 2L
        Answering(Sub() wForm.btnSave.PerformClick())
        Assert.Equal("Update Successful", LastMessage())
        ' Numbers 3 to 5 give three radios of type 2, each with no person (empty last name and
        ' check-out date, hence two spaces). Each also has leatherCase Y, microphone N, magMount N
        ' and historyId 0.
        Assert.Equal("1 BK 3 2  Y N N 0|1 BK 4 2  Y N N 0|1 BK 5 2  Y N N 0",
            Scalar("SELECT GROUP_CONCAT(incidentId||' '||radioCache||' '||radioNbr||' '||radioTypeId||' '||lastName||checkOutDate||' '||leatherCase||' '||microphone||' '||magMount||' '||historyId, '|') FROM Radio"))
        Assert.Equal({"BK 3", "BK 4", "BK 5"}, MainList())
    End Sub

    <Fact>
    Public Sub RadioTypesAreListedAddedAndChanged()
        NewDatabase()
        Dim wForm As New frmRadioType
        wForm.Show()
        wForm.txtRadioTypeDesc.Text = "Base Station"
        wForm.btnAdd.PerformClick()
        ' Row 1 is the second seeded type, Mobile Radio, which Update renames. The Add above gave
        ' Base Station id 5.
        wForm.dgRadioType.CurrentCell = wForm.dgRadioType.Rows(1).Cells(1)
        Assert.Equal("Mobile Radio", wForm.txtRadioTypeDesc.Text)
        wForm.txtRadioTypeDesc.Text = "Vehicle Radio"
        wForm.btnUpdate.PerformClick()
        Assert.Equal({"1|Handheld Radio", "2|Vehicle Radio", "3|Cell Phone", "4|Satellite Phone", "5|Base Station"}, Rows(wForm.dgRadioType))
        wForm.Close()
    End Sub

    <Fact>
    Public Sub RadioCountCountsEachCacheOfTheIncident()
        NewDatabase()
        ' The ZZ radio belongs to incident 2 and is not counted. BK has three radios: one out to
        ' Smith, one bad and one free.
        Sql("INSERT INTO Radio (incidentId, radioCache, radioNbr, lastName) VALUES (1,'BK',1,'Smith'),(1,'BK',2,'Bad Radio'),(1,'BK',3,''),(1,'KW',1,''),(2,'ZZ',1,'')")
        Dim wForm As New frmRadioCount
        wForm.Show()
        Assert.Equal({"BK|3|1|1", "KW|1|0|1"}, Rows(wForm.dgRadioCount))
        wForm.Close()
    End Sub

    <Fact>
    Public Sub HistoryListsTheCheckOutsOfTheIncident()
        NewDatabase()
        ' Only the incident 1 row is listed, with first and last name joined and the resource
        ' numbers hyphenated.
        Sql("INSERT INTO History (incidentId, radioCache, radioNbr, firstName, lastName, resourceNbr1, resourceNbr2, checkOutDate, checkInDate) VALUES (1,'BK',4,'Ann','Lee','E','12','05/01/2024','05/03/2024'),(2,'ZZ',1,'Bo','Ray','C','1','05/02/2024','')")
        Dim wForm As New frmHistory
        wForm.Show()
        Assert.Equal({"BK 4|Ann Lee|E-12|05/01/2024|05/03/2024"}, Rows(wForm.dgHistory))
        wForm.Close()
    End Sub

    <Fact>
    Public Sub DeletingACacheDeletesItsRadiosAndHistory()
        NewDatabase()
        ' Cache BK exists in incidents 1 and 2. Only incident 1's BK radios and history are
        ' deleted.
        Sql("INSERT INTO Radio (incidentId, radioCache, radioNbr, radioTypeId) VALUES (1,'BK',1,1),(1,'KW',1,1),(2,'BK',1,1)")
        Sql("INSERT INTO History (incidentId, radioCache, radioNbr) VALUES (1,'BK',1),(1,'KW',1),(2,'BK',1)")
        Dim wForm As New frmCacheDelete
        wForm.Show()
        wForm.cmbRadioCache.SelectedItem = "BK"
        Answer = "Yes"
        Answering(Sub() wForm.btnDelete.PerformClick())
        Assert.Equal("Are you sure you want to delete radio cache BK and its history?", LastMessage())
        Assert.Equal("1KW 2BK", Scalar("SELECT GROUP_CONCAT(incidentId||radioCache, ' ') FROM Radio"))
        Assert.Equal("1KW 2BK", Scalar("SELECT GROUP_CONCAT(incidentId||radioCache, ' ') FROM History"))
        Assert.Equal({"KW 1"}, MainList())
    End Sub

    <Fact>
    Public Sub PhonesAreAddedChangedAndListedOnTheMainScreen()
        NewDatabase()
        Dim wForm As New frmCellSate
        wForm.Show()
        ' The first phone is added with the Cell button as the form left it, and the second with
        ' rbSate checked.
        wForm.txtCellSatNbr.Text = "555-0100"
        wForm.btnAdd.PerformClick()
        wForm.txtCellSatNbr.Text = "881-0001"
        wForm.rbSate.Checked = True
        wForm.btnAdd.PerformClick()
        ' Selecting a row sets the Cell or Sate button from that phone.
        wForm.dgCellSate.CurrentCell = wForm.dgCellSate.Rows(1).Cells(0)
        Assert.True(wForm.rbSate.Checked)
        wForm.dgCellSate.CurrentCell = wForm.dgCellSate.Rows(0).Cells(0)
        Assert.True(wForm.rbCell.Checked)
        wForm.txtCellSatNbr.Text = "555-0199"
        wForm.btnUpdate.PerformClick()
        Assert.Equal({"Cell|555-0199|Cell 1", "Sate|881-0001|Sate 1"}, Rows(wForm.dgCellSate))
        wForm.Close()
        Dim wMain As New frmRadio
        wMain.Show()
        ' The main screen lists both phones, with the changed number.
        Assert.Equal({"Cell 555-0199", "Sate 881-0001"}, wMain.cmbCellSate.Items.Cast(Of String).Select(Function(s) Trim(s)))
        wMain.Close()
    End Sub

    <Fact>
    Public Sub RefusalsShowTheirMessages()
        NewDatabase()
        Sql("INSERT INTO Radio (incidentId, radioCache, radioNbr) VALUES (1,'BK',1)")
        ' All four forms stay open while one Answering call runs the refusals in order, so
        ' Messages holds their messages in that same order.
        Dim wAdd As New frmCacheAdd, wType As New frmRadioType, wDelete As New frmCacheDelete, wPhone As New frmCellSate
        For Each wForm As Form In {wAdd, wType, wDelete, wPhone}
            wForm.Show()
        Next
        wType.txtRadioTypeDesc.Text = ""
        ' First number 5 with last 9 is a valid range, so the first Save fails only on the empty
        ' cache name. Setting last to 4 then trips the range check.
        wAdd.nudFirstNbr.Value = 5
        wAdd.nudLastNbr.Value = 9
        Answering(Sub()
                      wAdd.btnSave.PerformClick()
                      wAdd.txtRadioCache.Text = "KW"
                      wAdd.nudLastNbr.Value = 4
                      wAdd.btnSave.PerformClick()
                      wType.btnAdd.PerformClick()
                      wDelete.btnDelete.PerformClick()
                      wPhone.btnAdd.PerformClick()
                      wPhone.txtCellSatNbr.Text = "555-0100"
                      wPhone.btnUpdate.PerformClick()
                      ' Answering No to the delete question leaves cache BK in place.
                      Answer = "No"
                      wDelete.cmbRadioCache.SelectedIndex = 0
                      wDelete.btnDelete.PerformClick()
                  End Sub)
        Assert.Equal({"Radio Cache name is missing", "The last radio number can NOT be below the first", "Radio Type description is missing",
                      "Select the Radio Cache to delete", "Phone Number is missing", "Select the phone to change",
                      "Are you sure you want to delete radio cache BK and its history?"}, Messages)
        ' Nothing was written: one radio and the four seeded radio types remain.
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Radio"))
        Assert.Equal(4L, Scalar("SELECT COUNT(*) FROM RadioType"))
        For Each wForm As Form In {wAdd, wType, wDelete, wPhone}
            wForm.Close()
        Next
    End Sub

End Class
