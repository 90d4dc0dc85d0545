''' <summary>
''' Radio > Delete Radio Cache: deletes the chosen radio cache of the current incident, its Radio
''' rows and their History rows, in one transaction.
''' </summary>
Public Class frmCacheDelete

    Private Sub frmCacheDelete_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' List the incident's radio caches
        Dim wDT As DataTable = ReadParms("SELECT DISTINCT radioCache FROM Radio WHERE incidentId = @p0 ORDER BY radioCache", gIncidentId)
        cmbRadioCache.Items.Clear()
        For Each wRow As DataRow In wDT.Rows
            cmbRadioCache.Items.Add(wRow.Item(0))
        Next

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click

        Dim wError As String
        If cmbRadioCache.SelectedIndex = -1 Then
            MessageBox.Show("Select the Radio Cache to delete", gMsgText)
            Exit Sub
        End If
        If MessageBox.Show("Are you sure you want to delete radio cache " & cmbRadioCache.Text & " and its history?", gMsgText, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        ' History first, then the radios, both or neither
        wError = ExecuteParms("DELETE FROM History WHERE incidentId = @p0 AND radioCache = @p1; DELETE FROM Radio WHERE incidentId = @p0 AND radioCache = @p1", gIncidentId, cmbRadioCache.Text)
        If wError <> "True" Then
            MessageBox.Show(wError, gMsgText)
            Exit Sub
        End If
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

End Class
