''' <summary>
''' Makes a waybill of the current incident's equipment items that the user checks: Doc_Waybill
''' writes it as a PDF into the Waybills folder.
''' </summary>
Public Class frmWaybill
    Dim oDT_Equip As DataTable

    Private Sub frmWaybill_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' One line per item; line i of the list is row i of oDT_Equip
        oDT_Equip = ReadParms("SELECT Equip.equipId, EquipType.nfesNbr || '  ' || EquipType.equipTypeDesc || '   Kit ' || Equip.kit || " &
            "'   S # ' || Equip.serialNbr || '   Qty ' || Equip.qty FROM Equip JOIN EquipType ON Equip.equipTypeId = EquipType.equipTypeId " &
            "WHERE Equip.incidentId = @p0 ORDER BY Equip.equipId", gIncidentId)
        For Each wRow As DataRow In oDT_Equip.Rows
            clbEquip.Items.Add(wRow.Item(1))
        Next

    End Sub

    Private Sub btnCreate_Click(sender As Object, e As EventArgs) Handles btnCreate.Click
        Dim wSQL As String = "DELETE FROM WaybillSelect;"
        Dim wError As String

        ' Keep the ids of the checked items
        gWaybillIndex = 0
        For Each wIndex As Integer In clbEquip.CheckedIndices
            gWaybillSelects(gWaybillIndex) = oDT_Equip.Rows(wIndex).Item(0)
            wSQL &= " INSERT INTO WaybillSelect (equipId) VALUES (@p" & gWaybillIndex & ");"
            gWaybillIndex += 1
        Next
        If gWaybillIndex = 0 Then
            MessageBox.Show("Check the equipment to put on the waybill", gMsgText)
            Exit Sub
        End If

        ' Store the choice, in place of the last one, for Q_Waybill to read
        wError = ExecuteParms(wSQL, gWaybillSelects.Take(gWaybillIndex).Cast(Of Object).ToArray())
        If wError <> "True" Then
            MessageBox.Show(wError, gMsgText)
            Exit Sub
        End If

        ' Mono's TextBox ends its lines with LF only, and SeparateAddress splits at CR LF. Under
        ' Mono, opening the saved PDF at the end of Doc_Waybill throws.
        Try
            Doc_Waybill(dpDate.Value, String.Join(vbCrLf, txtShipTo.Lines), String.Join(vbCrLf, txtShipFrom.Lines), txtContact.Text, txtContactPhone.Text)
        Catch ex As System.ComponentModel.Win32Exception
        End Try
        MessageBox.Show("The waybill is in the folder" & vbCrLf & vbCrLf & gWaybill_Directory, gMsgText)

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
