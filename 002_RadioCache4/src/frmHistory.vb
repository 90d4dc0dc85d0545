''' <summary>
''' Radio > History: every check-out of the current incident, oldest first.
''' </summary>
Public Class frmHistory

    Private Sub frmHistory_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim wSQL As String
        ' In SQLite, || gives NULL when either side is NULL, so a row with no first name shows an
        ' empty Person cell instead of the last name alone.
        wSQL = "SELECT radioCache || ' ' || radioNbr AS Radio, firstName || ' ' || lastName AS Person, "
        wSQL = wSQL & "resourceNbr1 || '-' || resourceNbr2 AS [Resource Nbr], checkOutDate AS [Check Out], checkInDate AS [Check In] "
        wSQL = wSQL & "FROM History WHERE incidentId = @p0 ORDER BY historyId"
        dgHistory.DataSource = ReadParms(wSQL, gIncidentId)

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

End Class
