''' <summary>
''' Radio > Radio Count: for each radio cache of the current incident, how many radios it holds,
''' how many are checked out and how many are free. A Bad Radio is neither checked out nor free.
''' </summary>
Public Class frmRadioCount

    Private Sub frmRadioCount_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim wSQL As String
        wSQL = "SELECT radioCache AS [Radio Cache], COUNT(*) AS Radios, "
        wSQL = wSQL & "SUM(LENGTH(lastName) > 0 AND lastName <> 'Bad Radio') AS [Checked Out], "
        wSQL = wSQL & "SUM(LENGTH(lastName) = 0) AS Free "
        wSQL = wSQL & "FROM Radio WHERE incidentId = @p0 GROUP BY radioCache ORDER BY radioCache"
        dgRadioCount.DataSource = ReadParms(wSQL, gIncidentId)

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

End Class
