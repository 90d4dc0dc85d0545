''' <summary>
''' Cell/Satellite Phones > Update: adds a cell (type 3) or satellite (type 4) phone to the current
''' incident as a Radio row of cache "Cell" or "Sate", numbered on from that cache's last, and
''' changes the number of the phone chosen in the list.
''' </summary>
Public Class frmCellSate

    Private Sub frmCellSate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LoadPhones()

    End Sub

    Private Sub LoadPhones()

        ' The phones as the main screen lists them: type 3 is Cell, any other Sate
        Dim wSQL As String
        wSQL = "SELECT id, CASE radioTypeId WHEN 3 THEN 'Cell' ELSE 'Sate' END AS Type, cellSatNbr AS Number, "
        wSQL = wSQL & "radioCache || ' ' || radioNbr AS Radio FROM Radio WHERE incidentId = @p0 AND LENGTH(cellSatNbr) > 0 ORDER BY cellSatNbr"
        dgCellSate.DataSource = ReadParms(wSQL, gIncidentId)
        ' The id stays in the rows for Change, out of sight
        dgCellSate.Columns.Remove("id")

    End Sub

    Private Sub dgCellSate_SelectionChanged(sender As Object, e As EventArgs) Handles dgCellSate.SelectionChanged

        ' Show the chosen phone's number to change it
        If dgCellSate.CurrentRow IsNot Nothing Then
            txtCellSatNbr.Text = dgCellSate.CurrentRow.Cells("Number").Value
            rbCell.Checked = (dgCellSate.CurrentRow.Cells("Type").Value = "Cell")
            rbSate.Checked = Not rbCell.Checked
        End If

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        Dim wSQL As String
        If Not NumberEntered() Then Exit Sub
        wSQL = "INSERT INTO Radio (incidentId, radioCache, radioNbr, radioTypeId, cellSatNbr, leatherCase, microphone, magMount, historyId) "
        wSQL = wSQL & "SELECT @p0, @p1, IFNULL(MAX(radioNbr), 0) + 1, @p2, @p3, 'Y', 'N', 'N', 0 FROM Radio WHERE incidentId = @p0 AND radioCache = @p1"
        If rbCell.Checked Then
            SavePhone(ExecuteParms(wSQL, gIncidentId, "Cell", 3, txtCellSatNbr.Text.Trim))
        Else
            SavePhone(ExecuteParms(wSQL, gIncidentId, "Sate", 4, txtCellSatNbr.Text.Trim))
        End If

    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click

        If Not NumberEntered() Then Exit Sub
        If dgCellSate.CurrentRow Is Nothing Then
            MessageBox.Show("Select the phone to change", gMsgText)
            Exit Sub
        End If
        SavePhone(ExecuteParms("UPDATE Radio SET cellSatNbr = @p0 WHERE id = @p1", txtCellSatNbr.Text.Trim, dgCellSate.CurrentRow.DataBoundItem("id")))

    End Sub

    Private Function NumberEntered() As Boolean

        If txtCellSatNbr.Text.Trim.Length = 0 Then
            MessageBox.Show("Phone Number is missing", gMsgText)
            Return False
        End If
        Return True

    End Function

    Private Sub SavePhone(aError As String)

        ' Show the error, or the list as it now is
        If aError <> "True" Then
            MessageBox.Show(aError, gMsgText)
            Exit Sub
        End If
        LoadPhones()

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

End Class
