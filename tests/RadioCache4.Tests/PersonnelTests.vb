''' <summary>Personnel > Add/Edit Personnel and Personnel > Chart.</summary>
Public Class PersonnelTests

    <Fact>
    Public Sub AddingAndChangingAPersonListsThem()
        NewDatabase()
        Dim wForm As New RadioCache4.frmPersonnel
        wForm.Show()
        wForm.txtFirstName.Text = "Ann"
        wForm.txtLastName.Text = "Lee"
        ' The lower-case "o" is listed as "O", and index 3 of the job titles is RADO.
        wForm.txtResNbr1.Text = "o"
        wForm.txtResNbr2.Text = "12"
        wForm.cmbJobTitle.SelectedIndex = 3
        wForm.txtLastDay.Text = "12/20/2030"
        wForm.btnAdd.PerformClick()
        ' Each entry reads last name, first name, the resource joined by a hyphen, the job title
        ' and the last day as yyyy-MM-dd.
        Assert.Equal("Lee, Ann   O-12   RADO   2030-12-20", wForm.lstPersonnel.Items(0))

        ' Selecting the entry loads it, so Change updates that person instead of adding one. Index
        ' 0 is COML.
        wForm.lstPersonnel.SelectedIndex = 0
        wForm.txtLastName.Text = "Long"
        wForm.cmbJobTitle.SelectedIndex = 0
        wForm.btnChange.PerformClick()
        Assert.Equal("Long, Ann   O-12   COML   2030-12-20", wForm.lstPersonnel.Items.Cast(Of String).Single())
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Personnel WHERE incident_Id = 1"))
        wForm.Close()
    End Sub

    <Fact>
    Public Sub AnEmptyLastNameOrALastDayThatIsNoDateIsRefused()
        NewDatabase()
        Dim wForm As New RadioCache4.frmPersonnel
        wForm.Show()
        ' A valid last day alone is not enough: an empty last name is refused.
        wForm.txtLastDay.Text = "12/20/2030"
        Answering(Sub() wForm.btnAdd.PerformClick())
        Assert.Equal("Last Name is missing", LastMessage())
        wForm.txtLastName.Text = "Lee"
        wForm.txtLastDay.Text = "soon"
        Answering(Sub() wForm.btnAdd.PerformClick())
        Assert.Equal("Last Day is not a date", LastMessage())
        ' Neither refusal stored a row.
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Personnel"))
        wForm.Close()
    End Sub

    <Fact>
    Public Sub TheChartShowsThePeopleByLastDayOrJobTitle()
        NewDatabase()
        ' Builds a quoted SQL date n days from today in yyyy-MM-dd form; for example, wDay(-1) is
        ' yesterday.
        Dim wDay = Function(n As Integer) "'" & Format(Today.AddDays(n), "yyyy-MM-dd") & "'"
        Sql("INSERT INTO Personnel (incident_Id, resourceNbr1, resourceNbr2, firstName, lastName, jobTitle_Id, lastWorkDate) VALUES " &
            "(1, 'O', '1', 'Ann', 'Lee', 4, " & wDay(10) & "), (1, 'C', '2', 'Bo', 'Hill', 1, " & wDay(3) & "), (1, 'O', '3', 'Cy', 'Day', 3, " & wDay(-1) & "), (1, 'O', '4', 'Di', 'Fox', 2, " & wDay(1) & ")")
        Dim wForm As New RadioCache4.frmPersonnelChart
        wForm.Show()
        Dim wRows = Function() wForm.dg1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value & "|" & r.Cells(5).Value).ToArray()
        ' Column 5 counts the days left including today. Bo Hill's last day 3 days ahead gives 4
        ' and Ann Lee's 10 ahead gives 11, while Cy Day's past day shows a blank. Rows are ordered
        ' by last day.
        Assert.Equal({"Cy Day| ", "Di Fox|2", "Bo Hill|4", "Ann Lee|11"}, wRows())
        ' Di Fox works today and tomorrow, Bo Hill today and the next 3 days
        Assert.Equal(Drawing.Color.LightGreen, wForm.dg1.Rows(1).Cells(7).Style.BackColor)
        Assert.True(wForm.dg1.Rows(1).Cells(8).Style.BackColor.IsEmpty)
        Assert.Equal(Drawing.Color.LightGreen, wForm.dg1.Rows(2).Cells(9).Style.BackColor)
        Assert.True(wForm.dg1.Rows(2).Cells(10).Style.BackColor.IsEmpty)

        ' Sort order 1 orders by job title id: Hill 1, Fox 2, Day 3, Lee 4.
        wForm.cmbSortOrder.SelectedIndex = 1
        Assert.Equal({"Bo Hill|4", "Di Fox|2", "Cy Day| ", "Ann Lee|11"}, wRows())
        Assert.Equal(Drawing.Color.LightGreen, wForm.dg1.Rows(0).Cells(9).Style.BackColor)
        ' Cy Day's last day has passed, so not even today's column is colored.
        Assert.True(wForm.dg1.Rows(2).Cells(6).Style.BackColor.IsEmpty)
        wForm.Close()
    End Sub

End Class
