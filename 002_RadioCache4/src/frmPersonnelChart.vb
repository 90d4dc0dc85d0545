''' <summary>
''' Shows a chart of the personnel on the current incident: each row gives resource number, name,
''' job, last work day and days left, followed by twenty day columns headed with dates starting
''' today. Choosing a sort order in the combo box runs SelectSortOrder, which sets the ORDER BY
''' column, then DoChart. DoChart builds the query with CreateDateString's headers, loads the grid
''' and shades each person's remaining days using CalcDaysLeft. Setting the combo's first index on
''' load raises that event, so the first chart is drawn then.
''' </summary>
Public Class frmPersonnelChart
    Dim oDT_Personnel As DataTable
    Dim wSQL As String
    Dim wDateString As String
    Dim i As Integer
    Dim j As Integer
    Dim wDaysLeft As Integer
    Dim wSortName As String = "lastWorkDate"

    Private Sub frmPersonnelChart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbSortOrder.Items.Add("Last Day")
        cmbSortOrder.Items.Add("Job Title")
        cmbSortOrder.SelectedIndex = 0
    End Sub

    Private Sub DoChart()
        CreateDateString()
        wSQL = "SELECT Personnel.personnel_Id, " _
            & " Personnel.resourceNbr1 || '-' || Personnel.resourceNbr2 as 'Resource', " _
            & " Personnel.firstName || ' ' || Personnel.lastName as 'Name', " _
            & "JobTitle.jobTitleDesc as 'Job', " _
            & " Personnel.lastWorkDate as 'Last Day', " _
            & "' ' as 'Days Left' "
        ' The twenty blank date columns go after Days Left, so they become grid columns 6 to 25.
        wSQL = wSQL & wDateString
        wSQL = wSQL & " From Personnel "
        wSQL = wSQL & "INNER JOIN JobTitle ON "
        wSQL = wSQL & " Personnel.jobTitle_Id = JobTitle.jobTitle_Id" _
            & " where incident_Id=" & gIncidentId & " order by " & wSortName

        oConn = oFun.OpenConnection(gDB_path)
        Try
            oDT_Personnel = oFun.ReadDB(oConn, wSQL)
            dg1.DataSource = oDT_Personnel

            i = 0
            For j = 0 To oDT_Personnel.Rows.Count - 1

                ' Column 4 is Last Day; a date of today or earlier gives zero or less, so that row
                ' gets no Days Left value and no shading.
                wDaysLeft = CalcDaysLeft(oDT_Personnel.Rows(j).Item(4)) 'lastWorkDate

                If wDaysLeft > 0 Then 'fill in these days
                    dg1.Rows(j).Cells(5).Value = wDaysLeft + 1 ' + 1 as today counts as a day left
                    dg1.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                    ' The cap of 19 keeps shading inside column 25. For example, a last day 3 days
                    ' away shades columns 6 to 9, today to that day.
                    For i = 0 To Math.Min(wDaysLeft, 19)
                        dg1.Rows(j).Cells(6 + i).Style.BackColor = Color.LightGreen
                    Next
                End If
            Next
        Finally
            ' Closing in Finally releases the connection even if the read or the grid fill throws.
            oFun.CloseDB(oConn)
        End Try

        ' Column 0 is the personnel id, kept in the table but hidden.
        dg1.Columns(0).Visible = False
        dg1.Columns(1).Width = 65
        dg1.Columns(2).Width = 90
        dg1.Columns(3).Width = 60
        dg1.Columns(4).Width = 75
        dg1.Columns(5).Width = 38
        For i = 6 To 25
            dg1.Columns(i).Width = 40
        Next
    End Sub

    Private Function CalcDaysLeft(aLastDate As String) As Integer

        Dim NowDate As Date
        Dim wLastDate As Date

        ' Whole days are counted from today's date, not from the current time
        NowDate = Today
        ' CDate parses the text with the current culture and throws if it cannot read it; DateDiff
        ' then counts calendar days, so the day after tomorrow returns 2.
        wLastDate = CDate(aLastDate)
        CalcDaysLeft = CInt(DateDiff(DateInterval.Day, NowDate, wLastDate))

    End Function

    Private Sub CreateDateString()
        Dim NowDate As Date

        ' Headers are MM/dd for today and the next 19 days, matching the twenty columns sized in
        ' DoChart.
        NowDate = Now()
        wDateString = ""
        For i = 0 To 19
            wDateString = wDateString & ", ' ' as '" & Format(NowDate, "MM/dd") & "' "
            NowDate = DateAdd(DateInterval.Day, 1, NowDate)
        Next

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub cmbSortOrder_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSortOrder.SelectedIndexChanged
        SelectSortOrder()
        DoChart()
    End Sub

    Private Sub SelectSortOrder()
        ' Any text other than the two listed items falls back to sorting by last work date; the
        ' names are qualified because both tables are joined.
        Select Case cmbSortOrder.Text
            Case "Last Day"
                wSortName = "Personnel.lastWorkDate"
                cmbSortOrder.SelectedIndex = 0
            Case "Job Title"
                wSortName = "JobTitle.jobTitleDesc"
                cmbSortOrder.SelectedIndex = 1
            Case Else
                cmbSortOrder.SelectedIndex = 0
                wSortName = "Personnel.lastWorkDate"
        End Select

    End Sub
End Class
