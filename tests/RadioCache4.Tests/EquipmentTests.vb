Imports System.IO

''' <summary>The Equipment menu: equipment types, equipment items, waybills and their folder.</summary>
Public Class EquipmentTests

    ''' <summary>Two types and three items of incident 1; the waybill tests check items 1 and 3.</summary>
    Private Sub AddTypesAndItems()
        ' Type ids follow insert order, so Handheld Kit is type 1 and Repeater Kit type 2, as the
        ' Equip rows rely on. Items 1 and 3 (SN-100 and SN-300) carry quantities 4 and 2.
        Sql("INSERT INTO EquipType (nfesNbr, equipTypeDesc, weight) VALUES ('000830', 'Handheld Kit', 12.5), ('004390', 'Repeater Kit', 40)")
        Sql("INSERT INTO Equip (incidentId, equipTypeId, kit, serialNbr, qty) VALUES (1, 1, 'K1', 'SN-100', 4), (1, 1, 'K2', 'SN-200', 1), (1, 2, 'R1', 'SN-300', 2)")
    End Sub

    <Fact>
    Public Sub EquipmentTypesAreAddedAndChanged()
        NewDatabase()
        Dim wForm As New RadioCache4.frmEquipType
        wForm.Show()
        wForm.txtNFES.Text = "000830" : wForm.txtDesc.Text = "Handheld Kit" : wForm.txtWeight.Text = "12.5"
        wForm.btnAdd.PerformClick()
        wForm.txtNFES.Text = "004390" : wForm.txtDesc.Text = "Repeater Kit" : wForm.txtWeight.Text = "40"
        wForm.btnAdd.PerformClick()
        Assert.Equal(2, wForm.dgEquipType.Rows.Count)

        ' Moving the current cell to the second row loads that type into the text boxes. Change
        ' then writes the edited description back to that same type.
        wForm.dgEquipType.CurrentCell = wForm.dgEquipType.Rows(1).Cells(1)
        Assert.Equal("Repeater Kit", wForm.txtDesc.Text)
        wForm.txtDesc.Text = "Repeater Kit VHF"
        wForm.btnChange.PerformClick()
        ' The weight typed as "40" comes back as 40.0, so it is stored as a real number. The
        ' change kept the NFES number and the weight of the edited type.
        Assert.Equal("000830 Handheld Kit 12.5|004390 Repeater Kit VHF 40.0",
            Scalar("SELECT group_concat(nfesNbr || ' ' || equipTypeDesc || ' ' || weight, '|') FROM EquipType"))
        wForm.Close()
    End Sub

    <Fact>
    Public Sub EquipmentItemsOfTheIncidentAreAddedChangedAndDeleted()
        NewDatabase()
        Sql("INSERT INTO EquipType (nfesNbr, equipTypeDesc, weight) VALUES ('000830', 'Handheld Kit', 12.5), ('004390', 'Repeater Kit', 40)")
        ' This item belongs to incident 2, and the grid lists only incident 1's items, so the
        ' first form opens with an empty grid.
        Sql("INSERT INTO Equip (incidentId, equipTypeId, kit) VALUES (2, 1, 'K9')")
        Dim wLook As New RadioCache4.frmEquip
        wLook.Show()
        Assert.Equal(0, wLook.dgEquip.Rows.Count)
        wLook.Close()
        ' Opening and closing the form without an edit leaves parmRadioCache False. After the adds
        ' and changes below it is True.
        Assert.False(wLook.parmRadioCache)

        Dim wForm As New RadioCache4.frmEquip
        wForm.Show()
        ' Index 1 picks Repeater Kit (type 2) and index 0 picks Handheld Kit (type 1).
        wForm.cmbEquipType.SelectedIndex = 1 : wForm.txtKit.Text = "R1" : wForm.txtSerial.Text = "SN-300" : wForm.txtQty.Text = "2"
        wForm.btnAdd.PerformClick()
        wForm.cmbEquipType.SelectedIndex = 0 : wForm.txtKit.Text = "K1" : wForm.txtSerial.Text = "SN-100" : wForm.txtQty.Text = "4"
        wForm.btnAdd.PerformClick()
        ' Row 1 holds K1, the item added second, so K1's quantity becomes 5 and row 0, R1, is the
        ' one deleted.
        wForm.dgEquip.CurrentCell = wForm.dgEquip.Rows(1).Cells(2)
        wForm.txtQty.Text = "5"
        wForm.btnChange.PerformClick()
        wForm.dgEquip.CurrentCell = wForm.dgEquip.Rows(0).Cells(2)
        wForm.btnDelete.PerformClick()

        Assert.True(wForm.parmRadioCache)
        Assert.Equal("Handheld Kit", wForm.dgEquip.Rows.Cast(Of DataGridViewRow).Single().Cells(2).Value)
        ' Only the K1 row is left for incident 1, with type 1 and the changed quantity.
        Assert.Equal("1 K1 SN-100 5", Scalar("SELECT group_concat(equipTypeId || ' ' || kit || ' ' || serialNbr || ' ' || qty) FROM Equip WHERE incidentId = 1"))
        wForm.Close()
    End Sub

    <Fact>
    Public Sub AWaybillOfTheCheckedItemsIsWrittenAsPdf()
        Dim wDir As String = NewDatabase()
        ' PdfSharp's font resolver is process-wide, so one is installed only when none is set yet.
        ' Any resolver an earlier test put in place stays.
        If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then
            PdfSharp.Fonts.GlobalFontSettings.FontResolver = New PdfSharp.Snippets.Font.FailsafeFontResolver()
        End If
        AddTypesAndItems()
        Dim wForm As New RadioCache4.frmWaybill
        wForm.Show()
        ' Indexes 0 and 2 are SN-100 and SN-300. SN-200 at index 1 stays unchecked and must not
        ' reach the PDF.
        wForm.clbEquip.SetItemChecked(0, True)
        wForm.clbEquip.SetItemChecked(2, True)
        ' Lines typed into Mono's TextBox are separated by LF only
        wForm.txtShipTo.Text = "Ridge ICP Supply" & vbLf & "123 Main St, Redding CA"
        wForm.txtShipFrom.Text = "Comm Unit Cache" & vbLf & "45 Depot Rd, Boise ID"
        wForm.txtContact.Text = "Pat Jones" : wForm.txtContactPhone.Text = "530-555-0101"
        Answering(Sub() wForm.btnCreate.PerformClick())
        wForm.Close()

        Assert.Equal("The waybill is in the folder" & vbCrLf & vbCrLf & RadioCache4.gWaybill_Directory, LastMessage())
        Assert.Equal(2, RadioCache4.gWaybillIndex)
        ' pdftotext writes the text of the PDF in Waybills to standard output ("-"), and the
        ' quotes keep a path with spaces as one argument. Single fails if Create wrote no file or
        ' more than one.
        Dim wInfo As New Diagnostics.ProcessStartInfo("pdftotext", """" & Directory.GetFiles(wDir & "/Waybills").Single() & """ -") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Dim wText As String = Diagnostics.Process.Start(wInfo).StandardOutput.ReadToEnd()
        ' Weight 130 is 4 × 12.5 + 2 × 40, from the quantities and type weights. Pieces counts the
        ' two checked items, not their total quantity of 6.
        For Each wPart As String In {"Ridge ICP Supply" & vbLf & "123 Main St, Redding CA", "Comm Unit Cache" & vbLf & "45 Depot Rd, Boise ID",
                "Incident Name: Test Fire", "Incident Number: CA-TST-000001", "Weight: 130", "Pieces: 2", "SN-100", "SN-300", "Pat Jones.....530-555-0101"}
            Assert.Contains(wPart, wText)
        Next
        Assert.DoesNotContain("SN-200", wText)
    End Sub

    <Fact>
    Public Sub WaybillsDirectoryIsPutOnTheClipboardAndShown()
        NewDatabase()
        Dim wForm As New RadioCache4.frmRadio
        wForm.Show()
        Answering(Sub() wForm.mnuEquipment_Waybills_Directory.PerformClick())
        wForm.Close()
        ' The menu item puts the waybill folder path on the clipboard and also ends its message
        ' with it.
        Assert.Equal(RadioCache4.gWaybill_Directory, Clipboard.GetText())
        Assert.EndsWith(RadioCache4.gWaybill_Directory, LastMessage())
    End Sub

    <Fact>
    Public Sub AWaybillWithNoItemCheckedIsRefused()
        Dim wDir As String = NewDatabase()
        AddTypesAndItems()
        Dim wForm As New RadioCache4.frmWaybill
        wForm.Show()
        Answering(Sub() wForm.btnCreate.PerformClick())
        wForm.Close()
        Assert.Equal("Check the equipment to put on the waybill", LastMessage())
        ' The refusal comes before anything is written, so the Waybills folder stays empty.
        Assert.Empty(Directory.GetFiles(wDir & "/Waybills"))
    End Sub

End Class
