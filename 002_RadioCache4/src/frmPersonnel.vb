''' <summary>
''' Adds the people of the current incident, and changes one chosen from the list, for the
''' personnel chart.
''' </summary>
Public Class frmPersonnel
    Dim oDT_Personnel As DataTable

    Private Sub frmPersonnel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Job titles come from JobTitle, which no form edits
        cmbJobTitle.DisplayMember = "jobTitleDesc"
        cmbJobTitle.ValueMember = "jobTitle_Id"
        cmbJobTitle.DataSource = ReadParms("SELECT jobTitle_Id, jobTitleDesc FROM JobTitle ORDER BY jobTitleDesc")
        LoadPersonnel()

    End Sub

    Private Sub LoadPersonnel()

        ' List the incident's people; none is chosen until one is clicked
        oDT_Personnel = ReadParms("SELECT Personnel.*, jobTitleDesc FROM Personnel INNER JOIN JobTitle ON Personnel.jobTitle_Id = JobTitle.jobTitle_Id WHERE incident_Id = @p0 ORDER BY lastName, firstName", gIncidentId)
        lstPersonnel.Items.Clear()
        For Each wRow As DataRow In oDT_Personnel.Rows
            lstPersonnel.Items.Add(wRow!lastName & ", " & wRow!firstName & "   " & wRow!resourceNbr1 & "-" & wRow!resourceNbr2 &
                "   " & wRow!jobTitleDesc & "   " & wRow!lastWorkDate)
        Next
        btnChange.Enabled = False

    End Sub

    Private Sub lstPersonnel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstPersonnel.SelectedIndexChanged

        ' Show the chosen person, to change
        If lstPersonnel.SelectedIndex = -1 Then Exit Sub
        Dim wRow As DataRow = oDT_Personnel.Rows(lstPersonnel.SelectedIndex)
        txtFirstName.Text = wRow!firstName
        txtLastName.Text = wRow!lastName
        txtResNbr1.Text = wRow!resourceNbr1
        txtResNbr2.Text = wRow!resourceNbr2
        cmbJobTitle.SelectedValue = wRow!jobTitle_Id
        txtLastDay.Text = wRow!lastWorkDate
        btnChange.Enabled = True

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        SavePerson(DBNull.Value)

    End Sub

    Private Sub btnChange_Click(sender As Object, e As EventArgs) Handles btnChange.Click

        SavePerson(oDT_Personnel.Rows(lstPersonnel.SelectedIndex)!personnel_Id)

    End Sub

    Private Sub SavePerson(aId As Object)

        Dim wError As String
        If txtLastName.TextLength = 0 Then
            MessageBox.Show("Last Name is missing", gMsgText)
            Exit Sub
        End If
        If Not IsDate(txtLastDay.Text) Then
            MessageBox.Show("Last Day is not a date", gMsgText)
            Exit Sub
        End If

        ' A new person's id is NULL, which gives the next one; a changed person keeps theirs.
        ' The last day is kept as yyyy-MM-dd, which the chart sorts as text.
        wError = ExecuteParms("INSERT OR REPLACE INTO Personnel (personnel_Id, incident_Id, resourceNbr1, resourceNbr2, firstName, lastName, jobTitle_Id, lastWorkDate) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
            aId, gIncidentId, txtResNbr1.Text.ToUpper, txtResNbr2.Text, txtFirstName.Text, txtLastName.Text, cmbJobTitle.SelectedValue, Format(CDate(txtLastDay.Text), "yyyy-MM-dd"))
        If wError <> "True" Then
            MessageBox.Show(wError, gMsgText)
            Exit Sub
        End If
        LoadPersonnel()

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

End Class
