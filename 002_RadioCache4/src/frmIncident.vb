''' <summary>
''' The screen the program starts with: it checks the database and picks, or adds, the incident
''' that frmRadio works on.
''' </summary>
Public Class frmIncident
    Dim oDT_Incident As DataTable

    Private Sub frmIncident_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Use the database beside the program and check that its data version is the program's
        gDB_path = oFun.Build_DB_Path(gDB_path, gPath, gDB_name)
        If Not CheckDB_Version() Then
            MessageBox.Show("The database does not match this program." & vbCrLf & vbCrLf &
                "Program data version:  " & gDB_versionProg & vbCrLf &
                "Database version:  " & gDB_versionDB, gMsgText)
            Me.Close()
            Exit Sub
        End If
        LoadIncidents()

    End Sub

    Private Sub LoadIncidents()

        ' List the incidents, then the choice to add one
        oDT_Incident = ReadParms("SELECT incidentId, incidentName, incidentNumber FROM Incident ORDER BY incidentId")
        cmbIncident.Items.Clear()
        For i As Integer = 0 To oDT_Incident.Rows.Count - 1
            cmbIncident.Items.Add(oDT_Incident.Rows(i).Item(1) & "     " & oDT_Incident.Rows(i).Item(2))
        Next
        cmbIncident.Items.Add(gIncidentAdd)

    End Sub

    Private Sub cmbIncident_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIncident.SelectedIndexChanged

        ' Name and number are typed only when adding an incident
        Dim wAdd As Boolean = (cmbIncident.Text = gIncidentAdd)
        txtIncidentName.Enabled = wAdd
        txtIncidentNumber.Enabled = wAdd

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        If cmbIncident.SelectedIndex = -1 Then
            MessageBox.Show("Select an incident, or " & gIncidentAdd & " to add one", gMsgText)
            Exit Sub
        End If
        If cmbIncident.Text = gIncidentAdd Then
            AddIncident()
            Exit Sub
        End If

        ' Open the main screen for the chosen incident
        Dim wRow As DataRow = oDT_Incident.Rows(cmbIncident.SelectedIndex)
        gIncidentId = wRow.Item(0)
        gIncidentName = wRow.Item(1)
        gIncidentNumber = wRow.Item(2)
        frmRadio.Show()
        Me.Close()

    End Sub

    Private Sub AddIncident()

        Dim wError As String
        If txtIncidentName.TextLength = 0 Then
            MessageBox.Show("Incident Name is missing", gMsgText)
            Exit Sub
        End If
        wError = ExecuteParms("INSERT INTO Incident (incidentName, incidentNumber) VALUES (@p0, @p1)", txtIncidentName.Text, txtIncidentNumber.Text)
        If wError <> "True" Then
            MessageBox.Show(wError, gMsgText)
            Exit Sub
        End If

        ' The new incident is the last one listed, just before the choice to add
        LoadIncidents()
        cmbIncident.SelectedIndex = cmbIncident.Items.Count - 2
        txtIncidentName.Text = ""
        txtIncidentNumber.Text = ""

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

End Class
