''' <summary>
''' Radio > Add Radio Cache: adds one Radio row for each number from first to last, all of one
''' cache and one radio type, to the current incident.
''' </summary>
Public Class frmCacheAdd
    Dim oDT_RadioType As DataTable

    Private Sub frmCacheAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Fill the radio types
        oDT_RadioType = ReadParms("SELECT radioTypeId, radioTypeDesc FROM RadioType ORDER BY radioTypeId")
        cmbRadioType.DataSource = oDT_RadioType
        cmbRadioType.DisplayMember = "radioTypeDesc"
        cmbRadioType.ValueMember = "radioTypeId"
        ' Each opening starts a new cache
        txtRadioCache.Text = ""

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Dim wSQL As String
        Dim wError As String
        If txtRadioCache.Text.Trim.Length = 0 Then
            MessageBox.Show("Radio Cache name is missing", gMsgText)
            Exit Sub
        End If
        If nudLastNbr.Value < nudFirstNbr.Value Then
            MessageBox.Show("The last radio number can NOT be below the first", gMsgText)
            Exit Sub
        End If

        ' One row per number, made by counting from @p2 up to @p3; the check-out fields stay empty
        ' and the cache defaults are the ones Check In writes
        wSQL = "INSERT INTO Radio (incidentId, radioCache, radioNbr, radioTypeId, leatherCase, microphone, magMount, historyId) "
        wSQL = wSQL & "WITH RECURSIVE n(nbr) AS (SELECT @p2 UNION ALL SELECT nbr + 1 FROM n WHERE nbr < @p3) "
        wSQL = wSQL & "SELECT @p0, @p1, nbr, @p4, 'Y', 'N', 'N', 0 FROM n"
        wError = ExecuteParms(wSQL, gIncidentId, txtRadioCache.Text.Trim, CInt(nudFirstNbr.Value), CInt(nudLastNbr.Value), cmbRadioType.SelectedValue)
        If wError <> "True" Then
            MessageBox.Show(wError, gMsgText)
            Exit Sub
        End If
        MessageBox.Show("Update Successful", gMsgText)
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

End Class
