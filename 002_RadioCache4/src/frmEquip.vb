''' <summary>
''' Lists the current incident's equipment items and adds, changes or deletes one. parmRadioCache
''' tells frmRadio whether a change was saved.
''' </summary>
Public Class frmEquip
    ''' <summary>
    ''' Becomes True after any add, change or delete succeeds, and nothing in this form sets it back
    ''' to False.
    ''' </summary>
    Public parmRadioCache As Boolean = False
    Dim oDT_Equip As DataTable

    Private Sub frmEquip_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The types to choose from, shown by NFES number and description
        cmbEquipType.DisplayMember = "typeName"
        cmbEquipType.ValueMember = "equipTypeId"
        cmbEquipType.DataSource = ReadParms("SELECT equipTypeId, nfesNbr || '  ' || equipTypeDesc AS typeName FROM EquipType ORDER BY nfesNbr")
        LoadEquip()

    End Sub

    ''' <summary>
    ''' LoadEquip runs again after every successful change, so the grid always shows the rows as
    ''' saved. Other handlers read the hidden columns by index (0 is equipId, 1 is equipTypeId), so
    ''' reordering the SELECT would break them.
    ''' </summary>
    Private Sub LoadEquip()

        ' Columns 0 and 1 are the item's and its type's ids, kept hidden
        oDT_Equip = ReadParms("SELECT Equip.equipId, Equip.equipTypeId, EquipType.equipTypeDesc AS Type, Equip.kit AS Kit, " &
            "Equip.serialNbr AS 'S #', Equip.qty AS Quantity FROM Equip JOIN EquipType ON Equip.equipTypeId = EquipType.equipTypeId " &
            "WHERE Equip.incidentId = @p0 ORDER BY Equip.equipId", gIncidentId)
        dgEquip.DataSource = oDT_Equip
        dgEquip.Columns(0).Visible = False
        dgEquip.Columns(1).Visible = False

    End Sub

    Private Sub dgEquip_SelectionChanged(sender As Object, e As EventArgs) Handles dgEquip.SelectionChanged

        ' Show the chosen item for changing
        If dgEquip.CurrentRow Is Nothing Then Exit Sub
        ' The cell indexes follow the SELECT order: 1 is the type id, 3 is Kit, 4 is S # and 5 is
        ' Quantity. DBNull.ToString gives empty text, so a NULL kit or serial number clears its
        ' box.
        cmbEquipType.SelectedValue = dgEquip.CurrentRow.Cells(1).Value
        txtKit.Text = dgEquip.CurrentRow.Cells(3).Value.ToString
        txtSerial.Text = dgEquip.CurrentRow.Cells(4).Value.ToString
        txtQty.Text = dgEquip.CurrentRow.Cells(5).Value.ToString

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' The incident id fills @p4, which is the INSERT's last value, incidentId.
        SaveEquip("INSERT INTO Equip (equipTypeId, kit, serialNbr, qty, incidentId) VALUES (@p0, @p1, @p2, @p3, @p4)", gIncidentId)
    End Sub

    Private Sub btnChange_Click(sender As Object, e As EventArgs) Handles btnChange.Click
        If dgEquip.CurrentRow Is Nothing Then Exit Sub
        ' Here @p4 is the item's id in the WHERE clause, so the item's incidentId stays as it was.
        SaveEquip("UPDATE Equip SET equipTypeId=@p0, kit=@p1, serialNbr=@p2, qty=@p3 WHERE equipId=@p4", dgEquip.CurrentRow.Cells(0).Value)
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If dgEquip.CurrentRow Is Nothing Then Exit Sub
        ShowResult(ExecuteParms("DELETE FROM Equip WHERE equipId=@p0", dgEquip.CurrentRow.Cells(0).Value))
    End Sub

    Private Sub SaveEquip(aSQL As String, aId As Object)
        ' Val reads only leading digits: "12 ea" gives 12, and blank or non-numeric text gives 0.
        ' CInt then rounds half to even, so "2.5" is stored as 2.
        ShowResult(ExecuteParms(aSQL, cmbEquipType.SelectedValue, txtKit.Text, txtSerial.Text, CInt(Val(txtQty.Text)), aId))
    End Sub

    ''' <summary>
    ''' On failure only the message is shown; the flag and the grid stay as they were.
    ''' </summary>
    Private Sub ShowResult(aError As String)

        If aError <> "True" Then
            MessageBox.Show(aError, gMsgText)
            Exit Sub
        End If
        parmRadioCache = True
        LoadEquip()

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
