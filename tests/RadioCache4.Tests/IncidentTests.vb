''' <summary>The incident screen that the program starts with.</summary>
Public Class IncidentTests

    <Fact>
    Public Sub ChoosingAnIncidentOpensTheMainScreenForIt()
        NewDatabase()
        ' This incident gets id 2, after the one NewDatabase seeds, and the radio below is tied to
        ' it.
        Sql("INSERT INTO Incident (incidentName, incidentNumber) VALUES ('Ridge Fire', 'CA-RDG-000002')")
        Sql("INSERT INTO Radio (incidentId, radioCache, radioNbr, radioTypeId) VALUES (2, 'BK', 7, 1)")
        RadioCache4.gDB_path = "elsewhere.db"
        Dim wForm As New RadioCache4.frmIncident
        wForm.Show()
        ' Index 1 is the Ridge Fire entry. OK stores its id, name and number in the globals,
        ' disposes this form and opens the main screen.
        wForm.cmbIncident.SelectedIndex = 1
        wForm.btnOK.PerformClick()

        Assert.Equal(2, RadioCache4.gIncidentId)
        Assert.Equal("Ridge Fire", RadioCache4.gIncidentName)
        Assert.Equal("CA-RDG-000002", RadioCache4.gIncidentNumber)
        Assert.True(wForm.IsDisposed)
        Dim wRadio As RadioCache4.frmRadio = Application.OpenForms.OfType(Of RadioCache4.frmRadio).Single()
        Assert.Equal("Radio Cache ---- Incident: Ridge Fire", wRadio.Text)
        ' Only incident 2's radio is listed. Trim removes the padding around the list entry.
        Assert.Equal("BK 7", Trim(wRadio.cmbRadio.Items.Cast(Of String).Single()))
        wRadio.Close()
    End Sub

    <Fact>
    Public Sub AddingAnIncidentListsItAndAnEmptyNameIsRefused()
        NewDatabase()
        Dim wForm As New RadioCache4.frmIncident
        wForm.Show()
        ' Choosing the gIncidentAdd entry makes OK add the incident typed into the text boxes.
        wForm.cmbIncident.SelectedItem = RadioCache4.gIncidentAdd
        Answering(Sub() wForm.btnOK.PerformClick())
        Assert.Equal("Incident Name is missing", LastMessage())
        ' Still only the seeded incident remains. COUNT(*) comes back as a Long, hence 1L.
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Incident"))

        wForm.txtIncidentName.Text = "Lake Fire"
        wForm.txtIncidentNumber.Text = "CA-LAK-000003"
        wForm.btnOK.PerformClick()
        ' The new incident is selected, shown as its name and number separated by five spaces.
        Assert.Equal("Lake Fire     CA-LAK-000003", wForm.cmbIncident.Text)
        Assert.Equal("CA-LAK-000003", Scalar("SELECT incidentNumber FROM Incident WHERE incidentName = 'Lake Fire'"))
        wForm.Close()
    End Sub

    <Fact>
    Public Sub ADatabaseOfAnotherVersionIsRefused()
        NewDatabase()
        ' With the stored version 4.3 and the program at 4.4, showing the form reports both
        ' versions, disposes the form and opens no main screen.
        Sql("UPDATE DataVersion SET dataVersion = '4.3' WHERE id = 1")
        Dim wForm As New RadioCache4.frmIncident
        Answering(Sub() wForm.Show())
        Assert.Contains("Program data version:  4.4", LastMessage())
        Assert.Contains("Database version:  4.3", LastMessage())
        Assert.True(wForm.IsDisposed)
        Assert.Empty(Application.OpenForms.OfType(Of RadioCache4.frmRadio))
    End Sub

End Class
