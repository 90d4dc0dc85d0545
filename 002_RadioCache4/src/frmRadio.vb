' A single Windows form tracks radio cache items for the current incident: it shows one record at
' a time, checks items out and in, and writes History rows. LoadRadioData fills four DataTables
' from the same Q_RadioData query, each filtered and sorted differently, and each table feeds one
' combo box. The form-level pair r (table index) and i (row index) is the shared cursor: combo
' handlers set it, LoadSelectRadio reads it to fill the text boxes, and save, check-in and copy
' act on the row it points at. Every combo loader overwrites r and i, so callers restore them
' afterwards; RefreshData does this from the saved markers.
Imports DORSARA

Public Class frmRadio
  '  Variables for General Methods
  Dim wSQL(1) As String
  ''' <summary>
  ''' Holds the result of oFun.TransactionDB or UpdateDB, which the code treats as success only when
  ''' it is the exact string "True"; any other value is shown to the user as the error text.
  ''' </summary>
  Dim wError As String
  ''' <summary>
  ''' Row index saved by btnSave_Click and restored by RefreshData, so the record just saved stays
  ''' on screen after the reload.
  ''' </summary>
  Dim wRecordPlaceMarker As Integer = 0
  ''' <summary>
  ''' Table index (0 to 3) saved together with wRecordPlaceMarker; RefreshData copies both back into
  ''' r and i.
  ''' </summary>
  Dim wDataTableMarker As Integer = 0
  ''' <summary>
  ''' Row taken by the Transfer Copy menu and read by Transfer Paste; it stays Nothing until the
  ''' first copy, and Paste refuses to run in that case.
  ''' </summary>
  Dim oDR_Person As DataRow

  ' Database 
  Dim oDT_RadioDataX(3) As DataTable

  ' Temporary Markers
  Dim r As Integer = 0
  ''' <summary>
  ''' r selects one of the four tables and i selects a row in it; combo SelectedIndex values map
  ''' straight onto i because each combo is filled in the same row order as its table.
  ''' </summary>
  Dim i As Integer = 0
  ''' <summary>
  ''' Set only while btnSave_Click assigns SelectedIndex in code, so the combo handlers update r and
  ''' i without reloading the display and wiping the values the user typed.
  ''' </summary>
  Dim wSaveButton As Boolean = False

  ''' <summary>
  ''' The title uses gIncidentName, and every query in LoadRadioData filters on gIncidentId, so both
  ''' globals must be set before this form opens.
  ''' </summary>
  Private Sub frmRadio_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    ' Get incident name and display in form text
    Me.Text = "Radio Cache ---- Incident: " & gIncidentName

    RefreshData()

  End Sub

  ''' <summary>
  ''' Full reload: clears the display, requeries all four tables, rebuilds all four combos, and then
  ''' shows the record named by the saved markers. Save, check-in and the menu actions that change
  ''' data all call it.
  ''' </summary>
  Private Sub RefreshData()

    ' Setup Screen
    ClearCheckOutData()
    ClearCacheData()
    cmbRadio.Text = ""
    cmbName.Text = ""
    cmbResource.Text = ""
    cmbCellSate.Text = ""

    ' The tables must be loaded before the combos, because each combo loader iterates over its own
    ' table.
    LoadRadioData()
    LoadComboRadio()
    LoadComboName()
    LoadComboResource()
    LoadComboCellSate()
    ' The combo loaders above leave r at 3 and i at that table's row count, so the cursor has to
    ' be restored here, after they run and not before.
    r = wDataTableMarker
    i = wRecordPlaceMarker
    ' A saved row that the reload no longer holds falls back to the first radio.
    If i >= oDT_RadioDataX(r).Rows.Count Then r = 0 : i = 0
    LoadSelectRadio()

  End Sub

  ''' <summary>
  ''' Table 0 holds every radio for the incident; each entry joins column 23 and column 22 with five
  ''' spaces, and entry k corresponds to row k.
  ''' </summary>
  Private Sub LoadComboRadio()

    ' Setup combo with Radio Cache items
    r = 0
    cmbRadio.Items.Clear()
    For i = 0 To oDT_RadioDataX(r).Rows.Count - 1
      cmbRadio.Items.Add(oDT_RadioDataX(r).Rows(i).Item(23) & "     " & oDT_RadioDataX(r).Rows(i).Item(22))
    Next

  End Sub

  Private Sub LoadComboName()

    ' Setup combo with personnel names
    r = 1
    cmbName.Items.Clear()
    For i = 0 To oDT_RadioDataX(r).Rows.Count - 1
      cmbName.Items.Add(oDT_RadioDataX(r).Rows(i).Item(22) & "     " & oDT_RadioDataX(r).Rows(i).Item(23))
    Next

  End Sub

  ''' <summary>
  ''' Table 2 holds only rows with a resource number; column 24 comes before column 23 in each
  ''' entry.
  ''' </summary>
  Private Sub LoadComboResource()

    ' Setup combo with resource numbers
    r = 2
    cmbResource.Items.Clear()
    For i = 0 To oDT_RadioDataX(r).Rows.Count - 1
      cmbResource.Items.Add(oDT_RadioDataX(r).Rows(i).Item(24) & "     " & oDT_RadioDataX(r).Rows(i).Item(23))
    Next

  End Sub

  ''' <summary>
  ''' Table 3 holds only rows with a cell/satellite number; the prefix depends on column 4
  ''' (radioTypeId), where id 3 is labelled Cell and any other id Sate, followed by the number in
  ''' column 5.
  ''' </summary>
  Private Sub LoadComboCellSate()

    ' Setup combo with cell/satellite phone numbers
    Dim wIndicator As String
    r = 3
    cmbCellSate.Items.Clear()
    For i = 0 To oDT_RadioDataX(r).Rows.Count - 1
      If oDT_RadioDataX(r).Rows(i).Item(4) = 3 Then
        wIndicator = "Cell"
      Else
        wIndicator = "Sate"
      End If
      cmbCellSate.Items.Add(wIndicator & " " & oDT_RadioDataX(r).Rows(i).Item(5) & "     " & oDT_RadioDataX(r).Rows(i).Item(22))
    Next

  End Sub

  ''' <summary>
  ''' The local wSQL(3) hides the form-level wSQL. Its four queries differ only in filter and sort,
  ''' so a given radio can appear at a different row index in each table.
  ''' </summary>
  Private Sub LoadRadioData()

    ' Load Data Tables from combining 3 tables in a SQL Query
    Dim wSQL(3) As String
    wSQL(0) = "Select * from Q_RadioData WHERE incidentId=" & gIncidentId & " ORDER BY radiocache,radionbr,radioTypeId"
    wSQL(1) = "Select * from Q_RadioData WHERE incidentId=" & gIncidentId & " AND LENGTH(lastName) > 0 ORDER BY lastname,firstname"
    wSQL(2) = "Select * from Q_RadioData WHERE incidentId=" & gIncidentId & " AND LENGTH(resourceNbr1) > 0  ORDER BY resourceNbr1,resourceNbr2"
    wSQL(3) = "Select * from Q_RadioData WHERE incidentId=" & gIncidentId & " AND LENGTH(cellSatNbr) > 0 ORDER BY cellSatNbr"

    ' A single connection serves all four reads and is closed once they are done; the loop bound
    ' comes from wSQL.Length, so it reads exactly four tables.
    oConn = oFun.OpenConnection(gDB_path)
    For wTable As Integer = 0 To wSQL.Length - 1
      oDT_RadioDataX(wTable) = oFun.ReadDB(oConn, wSQL(wTable))
    Next
    oFun.CloseDB(oConn)

  End Sub

  ''' <summary>
  ''' Copies row i of table r into the text boxes. The caller must keep i inside that table's row
  ''' range; only an empty table is checked here.
  ''' </summary>
  Private Sub LoadSelectRadio()

    ' Load Individual Cache Items
    If oDT_RadioDataX(r).Rows.Count = 0 Then
      Exit Sub
    End If

    ' Column 0 is the Radio id, which check-in uses later through txtID, and column 4 is the type
    ' id that the History insert writes unquoted.
    txtIncidentId.Text = oDT_RadioDataX(r).Rows(i).Item(1)

    ' Fill in the Radio Cache & Data Information
    txtRadioCache.Text = oDT_RadioDataX(r).Rows(i).Item(2)
    txtRadioNumber.Text = oDT_RadioDataX(r).Rows(i).Item(3)
    txtRadioType.Text = oDT_RadioDataX(r).Rows(i).Item(25).ToString
    txtID.Text = oDT_RadioDataX(r).Rows(i).Item(0)
    txtRadioTypeId.Text = oDT_RadioDataX(r).Rows(i).Item(4)
    txtCellSate.Text = oDT_RadioDataX(r).Rows(i).Item(5).ToString

    ' Fill in bad radio flag
    If oDT_RadioDataX(r).Rows(i).Item(10).ToString = "Bad Radio" Then
      txtLastName.BackColor = Color.Red
    Else
      txtLastName.BackColor = Color.White
    End If

    ' An empty last name means the item is not checked out
    If oDT_RadioDataX(r).Rows(i).Item(10).ToString = "" Then
      btnCheckIn.Enabled = False
      ClearCheckOutData()
      Exit Sub
    Else
      txtDate.Text = oDT_RadioDataX(r).Rows(i).Item(17).ToString
      txtFirstName.Text = oDT_RadioDataX(r).Rows(i).Item(9).ToString
      txtLastName.Text = oDT_RadioDataX(r).Rows(i).Item(10)
      txtPhone.Text = oDT_RadioDataX(r).Rows(i).Item(11).ToString
      txtResNbr1.Text = oDT_RadioDataX(r).Rows(i).Item(13).ToString
      txtResNbr2.Text = oDT_RadioDataX(r).Rows(i).Item(14).ToString
      ' Columns 18, 19 and 20 select Yes only for the exact value "Y"; any other value, including
      ' an empty one, selects No.
      If oDT_RadioDataX(r).Rows(i).Item(18).ToString = "Y" Then
        rbCaseYes.Checked = True
      Else
        rbCaseNo.Checked = True
      End If
      If oDT_RadioDataX(r).Rows(i).Item(19).ToString = "Y" Then
        rbMicYes.Checked = True
      Else
        rbMicNo.Checked = True
      End If
      If oDT_RadioDataX(r).Rows(i).Item(20).ToString = "Y" Then
        rbMagYes.Checked = True
      Else
        rbMagNo.Checked = True
      End If
      txtUnit.Text = oDT_RadioDataX(r).Rows(i).Item(12).ToString
      txtAssignment.Text = oDT_RadioDataX(r).Rows(i).Item(15).ToString
      txtComments.Text = oDT_RadioDataX(r).Rows(i).Item(16).ToString
      btnCheckIn.Enabled = True
    End If

  End Sub

  ''' <summary>
  ''' The defaults set here (case Yes, microphone No, mag mount No) are the same values that
  ''' check-in writes back to the Radio row.
  ''' </summary>
  Private Sub ClearCheckOutData()

    ' Clear undisplayed information
    txtDate.Text = ""
    txtFirstName.Text = ""
    txtLastName.Text = ""
    txtPhone.Text = ""
    txtResNbr1.Text = ""
    txtResNbr2.Text = ""
    ' Setting one button of each pair to True clears its partner, so no button needs to be set to
    ' False explicitly.
    rbCaseYes.Checked = True
    rbMicNo.Checked = True
    rbMagNo.Checked = True
    txtUnit.Text = ""
    txtAssignment.Text = ""
    txtComments.Text = ""

  End Sub

  Private Sub ClearCacheData()

    ' Clear undisplayed information
    txtRadioCache.Text = ""
    txtRadioNumber.Text = ""
    txtRadioType.Text = ""

  End Sub

  Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click

    End

  End Sub

  ''' <summary>
  ''' SelectedIndex becomes the row index in table 0; the other three handlers follow the same
  ''' pattern for tables 1 to 3.
  ''' </summary>
  Private Sub cmbRadio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRadio.SelectedIndexChanged

    i = cmbRadio.SelectedIndex
    r = 0
    If wSaveButton = False Then
      LoadSelectRadio()
    End If

  End Sub

  Private Sub cmbName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbName.SelectedIndexChanged

    i = cmbName.SelectedIndex
    r = 1
    If wSaveButton = False Then
      LoadSelectRadio()
    End If

  End Sub

  Private Sub cmbResource_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbResource.SelectedIndexChanged

    i = cmbResource.SelectedIndex
    r = 2
    If wSaveButton = False Then
      LoadSelectRadio()
    End If

  End Sub

  Private Sub cmbCellSate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCellSate.SelectedIndexChanged

    i = cmbCellSate.SelectedIndex
    r = 3
    If wSaveButton = False Then
      LoadSelectRadio()
    End If

  End Sub

  Private Sub mnuFile_SelectIncident_Click(sender As Object, e As EventArgs) Handles mnuFile_SelectIncident.Click

    ' Show Incident Selection Form
    frmIncident.Show()
    Me.Close()

  End Sub

  Private Sub mnuFile_Exit_Click(sender As Object, e As EventArgs) Handles mnuFile_Exit.Click

    'Exit Program
    End

  End Sub

  Private Sub mnuRadio_AddCache_Click(sender As Object, e As EventArgs) Handles mnuRadio_AddCache.Click

    ' Add Radio Information
    frmCacheAdd.ShowDialog()
    i = 0
    RefreshData()

  End Sub

  ''' <summary>
  ''' Saves the check-out shown on screen. The checks run in order and stop at the first failure;
  ''' then the code picks the row and builds an Update, plus a History insert when the row has no
  ''' historyId yet, and runs them as one transaction.
  ''' </summary>
  Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

    ' Check to verify all required values are entered.  If not, stop save & display error message

    If txtLastName.Text = "Bad Radio" Then
      MessageBox.Show("This is a Bad Radio and can NOT be checked out.", gMsgText)
      Exit Sub
    End If
    If txtRadioCache.TextLength = 0 Then
      MessageBox.Show("No RADIO CACHE Information has been entered. You need To ADD radio cache items.", gMsgText)
      Exit Sub
    End If
    ' The length check runs before the IsDate check, so an empty date gets the more specific
    ' message.
    If txtDate.TextLength = 0 Then
      MessageBox.Show("Date Missing, needs format m/d/yyyy", gMsgText)
      Exit Sub
    End If
    If txtFirstName.TextLength = 0 Then
      MessageBox.Show("First Name Is missing", gMsgText)
      Exit Sub
    End If
    If txtLastName.TextLength = 0 Then
      MessageBox.Show("Last Name Is missing", gMsgText)
      Exit Sub
    End If
    ' IsDate must succeed and the text must have at least six characters; for example "1/2/22"
    ' passes with exactly 6.
    If Not IsDate(txtDate.Text) Or txtDate.TextLength < 6 Then
      MessageBox.Show("Date field Is Not a valid Date", gMsgText)
      Exit Sub
    End If
    If txtResNbr1.Text.Length = 0 Or txtResNbr2.Text.Length = 0 Then
      MessageBox.Show("Resource Number is required", gMsgText)
      Exit Sub
    End If
    ' The first resource part must not parse as a number and the second must: "CA" with "12"
    ' passes, while "12" with "12" stops at the first part.
    If IsNumeric(txtResNbr1.Text) Then
      MessageBox.Show("The first character of Resource Nbr MUST be alphanumeric", gMsgText)
      Exit Sub
    End If
    If Not IsNumeric(txtResNbr2.Text) Then
      MessageBox.Show("The second character of Resource Nbr MUST be numeric", gMsgText)
      Exit Sub
    End If

    ' Assigning SelectedIndex below raises the combo handler, which then sets r and i but does not
    ' reload the display.
    wSaveButton = True
    ' The array starts with two slots (Update plus History insert); it shrinks to one slot when a
    ' history record already exists, so TransactionDB receives only the Update.
    ReDim wSQL(1)
    Dim wHistoryExists As Boolean

    ' Determine which Combo box is selected. {For check out date 1,2 or 3 SQL statements will be required}
    Select Case r
      Case 0
        ' When nothing is selected, the row shown is used: i, which the handler sets again, and
        ' the WHERE clauses below use i.
        If cmbRadio.SelectedIndex = -1 Then
          cmbRadio.SelectedIndex = i
        End If
        wRecordPlaceMarker = cmbRadio.SelectedIndex
        ' Column 21 holds historyId, where 0 means no open History record for this item; any other
        ' value means the check-out already has one and only the Radio row is updated.
        If oDT_RadioDataX(r).Rows(cmbRadio.SelectedIndex).Item(21) = 0 Then
          wHistoryExists = False
        Else
          wHistoryExists = True
          ReDim wSQL(0)
        End If
      Case 1
        If cmbName.SelectedIndex = -1 Then
          cmbName.SelectedIndex = i
        End If
        wRecordPlaceMarker = cmbName.SelectedIndex
        If oDT_RadioDataX(r).Rows(cmbName.SelectedIndex).Item(21) = 0 Then
          wHistoryExists = False
        Else
          wHistoryExists = True
          ReDim wSQL(0)
        End If
      Case 2
        If cmbResource.SelectedIndex = -1 Then
          cmbResource.SelectedIndex = i
        End If
        wRecordPlaceMarker = cmbResource.SelectedIndex
        If oDT_RadioDataX(r).Rows(cmbResource.SelectedIndex).Item(21) = 0 Then
          wHistoryExists = False
        Else
          wHistoryExists = True
          ReDim wSQL(0)
        End If
      Case 3
        If cmbCellSate.SelectedIndex = -1 Then
          cmbCellSate.SelectedIndex = i
        End If
        wRecordPlaceMarker = cmbCellSate.SelectedIndex
        If oDT_RadioDataX(r).Rows(cmbCellSate.SelectedIndex).Item(21) = 0 Then
          wHistoryExists = False
        Else
          wHistoryExists = True
          ReDim wSQL(0)
        End If
    End Select
    ' Cleared once the programmatic SelectedIndex changes are finished, so later user selections
    ' reload the display again.
    wSaveButton = False

    ' SQL to update checked out radio
    wSQL(0) = "Update Radio Set "
    wSQL(0) = wSQL(0) & "firstName = '" & EditTextForQuotes(txtFirstName.Text) & "' ,"
    wSQL(0) = wSQL(0) & "lastName = '" & EditTextForQuotes(txtLastName.Text) & "', "
    wSQL(0) = wSQL(0) & "phone = '" & EditTextForQuotes(txtPhone.Text) & "', "
    wSQL(0) = wSQL(0) & "resourceNbr1 = '" & EditTextForQuotes(txtResNbr1.Text.ToUpper) & "', "
    wSQL(0) = wSQL(0) & "resourceNbr2 = '" & EditTextForQuotes(txtResNbr2.Text) & "', "
    wSQL(0) = wSQL(0) & "unit = '" & EditTextForQuotes(txtUnit.Text) & "', "
    wSQL(0) = wSQL(0) & "assignment = '" & EditTextForQuotes(txtAssignment.Text) & "', "
    wSQL(0) = wSQL(0) & "comments = '" & EditTextForQuotes(txtComments.Text) & "', "
    If rbCaseYes.Checked Then
      wSQL(0) = wSQL(0) & "leathercase = 'Y', "
    Else
      wSQL(0) = wSQL(0) & "leathercase = 'N', "
    End If
    If rbMicYes.Checked Then
      wSQL(0) = wSQL(0) & "microphone = 'Y', "
    Else
      wSQL(0) = wSQL(0) & "microphone = 'N', "
    End If
    If rbMagYes.Checked Then
      wSQL(0) = wSQL(0) & "magMount = 'Y', "
    Else
      wSQL(0) = wSQL(0) & "magMount = 'N', "
    End If
    wSQL(0) = wSQL(0) & "checkOutDate = '" & EditTextForQuotes(txtDate.Text) & "' "

    ' The row is located by its id in column 0 of the current cursor row, not by the values typed
    ' on screen.
    wSQL(0) = wSQL(0) & "WHERE id = " & oDT_RadioDataX(r).Rows(i).Item(0) & ";"

    ' Create a History record if the item has no history record yet
    If Not wHistoryExists Then
      ' The column order here must match the order of the values appended below: radio number and
      ' type id go in unquoted, and the incident id comes from the row, not from a text box.
      wSQL(1) = "INSERT INTO History(incidentId,radioCache,radioNbr,radioTypeId,firstName,lastName,phone,resourceNbr1,resourceNbr2,unit,assignment,comments,leatherCase,microphone,magMount,checkoutdate) "
      wSQL(1) = wSQL(1) & "Values( " & oDT_RadioDataX(r).Rows(i).Item(1) & ", "
      wSQL(1) = wSQL(1) & "'" & EditTextForQuotes(txtRadioCache.Text) & "' ,"
      wSQL(1) = wSQL(1) & txtRadioNumber.Text & " ,"
      wSQL(1) = wSQL(1) & txtRadioTypeId.Text & " ,"
      wSQL(1) = wSQL(1) & "'" & EditTextForQuotes(txtFirstName.Text) & "', "
      wSQL(1) = wSQL(1) & "'" & EditTextForQuotes(txtLastName.Text) & "', "
      wSQL(1) = wSQL(1) & "'" & EditTextForQuotes(txtPhone.Text) & "', "
      wSQL(1) = wSQL(1) & "'" & EditTextForQuotes(txtResNbr1.Text.ToUpper) & "', "
      wSQL(1) = wSQL(1) & "'" & EditTextForQuotes(txtResNbr2.Text) & "', "
      wSQL(1) = wSQL(1) & "'" & EditTextForQuotes(txtUnit.Text) & "', "
      wSQL(1) = wSQL(1) & "'" & EditTextForQuotes(txtAssignment.Text) & "', "
      wSQL(1) = wSQL(1) & "'" & EditTextForQuotes(txtComments.Text) & "', "
      If rbCaseYes.Checked Then
        wSQL(1) = wSQL(1) & "'Y', "
      Else
        wSQL(1) = wSQL(1) & "'N', "
      End If
      If rbMicYes.Checked Then
        wSQL(1) = wSQL(1) & " 'Y', "
      Else
        wSQL(1) = wSQL(1) & " 'N', "
      End If
      If rbMagYes.Checked Then
        wSQL(1) = wSQL(1) & " 'Y', "
      Else
        wSQL(1) = wSQL(1) & " 'N', "
      End If
      wSQL(1) = wSQL(1) & "'" & EditTextForQuotes(txtDate.Text) & "')"
    End If

    'Execute the SQL statements to update checked out radio and history
    oConn = oFun.OpenConnection(gDB_path)
    ' Both statements run in one transaction on one connection; on failure the connection is
    ' closed and the display is left unchanged.
    wError = oFun.TransactionDB(oConn, wSQL)
    If wError <> "True" Then
      MessageBox.Show(wError, gMsgText)
      oFun.CloseDB(oConn)
      Exit Sub
    End If

    ' The new History row's id is not returned by the insert, so it is read back afterwards and
    ' stored on the Radio row, which lets check-in find the record through column 21.
    If Not wHistoryExists Then      ' New History item was created, need to add flag to Radio table
      Dim wSql2 As String
      Dim wDT_Data As DataTable
      ' The largest historyId in the whole History table is taken as the row just inserted.
      wSql2 = "select max(historyId) from History"
      wDT_Data = oFun.ReadDB(oConn, wSql2)

      ' If this second update fails, the message says that only the historyId link failed, because
      ' the transaction above has already committed.
      wSql2 = "Update Radio set historyId=" & wDT_Data.Rows(0).Item(0) & " WHERE ID = " & oDT_RadioDataX(r).Rows(i).Item(0)
      wError = oFun.UpdateDB(oConn, wSql2)
      If wError <> "True" Then
        wError = "HistoryID update only failed " & vbCrLf & wError
        MessageBox.Show(wError, gMsgText)
        oFun.CloseDB(oConn)
        Exit Sub
      End If
    End If


    oFun.CloseDB(oConn)
    ' Saves the cursor so that RefreshData brings the same table and row back on screen.
    i = wRecordPlaceMarker
    wDataTableMarker = r
    RefreshData()
    MessageBox.Show("Update Successful", gMsgText)

  End Sub

  ''' <summary>
  ''' Check-in empties the Radio row's person fields, resets its accessories to the defaults, and
  ''' sets historyId to 0; in the same transaction it stamps today's date on the History record that
  ''' the row pointed to.
  ''' </summary>
  Private Sub btnCheckIn_Click(sender As Object, e As EventArgs) Handles btnCheckIn.Click

    ' Cache Item Being Checked In
    Dim wSQL(1) As String
    Dim wError As String

    ' Verify item is checked out
    If txtLastName.Text = "Bad Radio" Then
      MessageBox.Show("This is a Bad Radio and can NOT be checked in.", gMsgText)
      Exit Sub
    End If
    If txtLastName.TextLength = 0 Then
      MessageBox.Show("This Radio Cache Item is not checked out", gMsgText)
      Exit Sub
    End If

    ' Verify that person wants to check IN radio
    If MessageBox.Show("Are you sure you want to check in cache item for" & vbCrLf & vbCrLf & txtFirstName.Text & " " & txtLastName.Text, gMsgText, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
      Exit Sub
    End If

    ' SQL to update checked out radio
    wSQL(0) = "UPDATE Radio SET firstName='',lastName='',phone='',unit='',resourceNbr1='',resourceNbr2='',"
    wSQL(0) = wSQL(0) & "assignment ='',comments='',checkOutDate='',leatherCase='Y',microphone='N',magMount='N',historyId=0 WHERE ID=" & txtID.Text

    ' SQL to update History Record with Check in Date
    wSQL(1) = "UPDATE History SET checkInDate='" & Format(Now, "MM/dd/yyyy") & "' WHERE historyId=" & oDT_RadioDataX(r).Rows(i).Item(21)

    'Execute the SQL statements to update checked out radio and history
    oConn = oFun.OpenConnection(gDB_path)
    wError = oFun.TransactionDB(oConn, wSQL)
    If wError <> "True" Then
      MessageBox.Show(wError, gMsgText)
      oFun.CloseDB(oConn)
      Exit Sub
    End If
    oFun.CloseDB(oConn)

    ' Refresh the Data
    RefreshData()

  End Sub

  ''' <summary>
  ''' Writes today's date in MM/dd/yyyy form, which passes the save checks (IsDate and at least six
  ''' characters).
  ''' </summary>
  Private Sub btnSetDate_Click(sender As Object, e As EventArgs) Handles btnSetDate.Click

    ' Set the date to today
    txtDate.Text = Format(Now, "MM/dd/yyyy")

  End Sub

  Private Sub mnuFile_RefreshData_Click(sender As Object, e As EventArgs) Handles mnuFile_RefreshData.Click

    ' Refresh data
    RefreshData()
    ' Only the radio combo's text is cleared after the reload; the record restored by RefreshData
    ' stays on screen.
    cmbRadio.Text = String.Empty

  End Sub

  Private Sub mnuCellUpdate_Click(sender As Object, e As EventArgs) Handles mnuCellUpdate.Click

    ' Display the form to add/update cell/satellite phones.
    frmCellSate.ShowDialog()

    ' Refresh data so that the list of cell/sate phone numbers is update or so new selection information is available
    RefreshData()

  End Sub

  ''' <summary>
  ''' The program version comes from this assembly's name metadata and the library version from
  ''' oFun; the company lines are passed in as one block of text.
  ''' </summary>
  Private Sub mnuHelp_About_Click(sender As Object, e As EventArgs) Handles mnuHelp_About.Click

    ' Display the about box information
    Dim wAbout As New DORSARA.frmAbout
    Dim wCompanyAddressData As String
    wCompanyAddressData = "Example Software, Inc." & vbCrLf
    wCompanyAddressData = wCompanyAddressData & "Springfield, ST 00000" & vbCrLf & vbCrLf
    wCompanyAddressData = wCompanyAddressData & "Email: support@examplesoftware.example" & vbCrLf
    wCompanyAddressData = wCompanyAddressData & "Website: www.examplesoftware.example" & vbCrLf
    wCompanyAddressData = wCompanyAddressData & vbCrLf
    wCompanyAddressData = wCompanyAddressData & "Email support only" & vbCrLf

    wAbout.parmTitle = "Radio Cache"
    wAbout.parmProgramVersion = Me.GetType.Assembly.GetName.Version.ToString
    wAbout.parmDLLversion = oFun.GetDLLversion
    wAbout.parmDataVersion = gDB_versionDB
    wAbout.parmCompany = wCompanyAddressData
    wAbout.parmCopyright = "Copyright 2020-2022 by Example Software, Inc."
    wAbout.ShowDialog()

  End Sub

  ''' <summary>
  ''' The backup name is the database name plus today's date; because overwrite is True, a second
  ''' backup on the same day replaces the first.
  ''' </summary>
  Private Sub mnuFile_BackupDB_Click(sender As Object, e As EventArgs) Handles mnuFile_BackupDB.Click

    ' Backup Database
    Dim wFromPath As String = gDB_path
    Dim wToPath As String = gPath & gDB_name & Format(Now, "_yyyy-MM-dd")
    IO.File.Copy(wFromPath, wToPath, True)
    MessageBox.Show("Backup Successfully Completed", gMsgText)

  End Sub

  Private Sub mnuRadio_Count_Click(sender As Object, e As EventArgs) Handles mnuRadio_Count.Click

    ' Display the form to show the count of cached items
    frmRadioCount.ShowDialog()

  End Sub

  ''' <summary>
  ''' Substring(1) drops the first character of gDB_name, the same value that is appended directly
  ''' to gPath when building the backup path.
  ''' </summary>
  Private Sub mnuFile_DatabaseName_Click(sender As Object, e As EventArgs) Handles mnuFile_DatabaseName.Click

    ' Display the Database Name
    MessageBox.Show("Program Directory:  " & gPath & vbCrLf & vbCrLf & "Database Name:  " & gDB_name.Substring(1), gMsgText)

  End Sub

  Private Sub mnuRadio_RadioTypes_Click(sender As Object, e As EventArgs) Handles mnuRadio_RadioTypes.Click

    ' Display the Add/Edit Radio Types Form
    frmRadioType.ShowDialog()

  End Sub

  Private Sub mnuPersonnel_Add_Click(sender As Object, e As EventArgs) Handles mnuPersonnel_Add.Click

    ' Display the form to add/update current personnel.
    frmPersonnel.ShowDialog()
    ' NOT GOING to refresh data so that the list can be sorted by last name.

  End Sub

  Private Sub mnuRadio_History_Click(sender As Object, e As EventArgs) Handles mnuRadio_History.Click

    ' Open Radio History Form
    frmHistory.ShowDialog()

  End Sub

  ''' <summary>
  ''' Keeps a reference to the cursor row, so the person data can be pasted onto a different cache
  ''' item before saving it.
  ''' </summary>
  Private Sub mnuTransfer_Copy_Click(sender As Object, e As EventArgs) Handles mnuTransfer_Copy.Click

    '  Copy Checked In Info to Transfer to other cache items
    oDR_Person = oDT_RadioDataX(r).Rows(i)

  End Sub

  ''' <summary>
  ''' Paste only fills the on-screen check-out fields; nothing reaches the database until Save is
  ''' clicked for the item now displayed.
  ''' </summary>
  Private Sub mnuTransfer_Paste_Click(sender As Object, e As EventArgs) Handles mnuTransfer_Paste.Click

    ' Paste Checked In Info for Cache Items
    If oDR_Person Is Nothing Then
      MessageBox.Show("Nothing to Paste, you need to COPY first", gMsgText)
      Exit Sub
    End If

    ' Columns 9 and 10 and the flags in 18 to 20 are read without ToString, unlike the other
    ' columns, so they are expected to hold values.
    txtFirstName.Text = oDR_Person.Item(9)
    txtLastName.Text = oDR_Person.Item(10)
    txtPhone.Text = oDR_Person.Item(11).ToString
    txtResNbr1.Text = oDR_Person.Item(13).ToString
    txtResNbr2.Text = oDR_Person.Item(14).ToString
    If oDR_Person.Item(18) = "Y" Then
      rbCaseYes.Checked = True
    Else
      rbCaseNo.Checked = True
    End If
    If oDR_Person.Item(19) = "Y" Then
      rbMicYes.Checked = True
    Else
      rbMicNo.Checked = True
    End If
    If oDR_Person.Item(20) = "Y" Then
      rbMagYes.Checked = True
    Else
      rbMagNo.Checked = True
    End If
    txtUnit.Text = oDR_Person.Item(12).ToString
    txtAssignment.Text = oDR_Person.Item(15).ToString
    txtComments.Text = oDR_Person.Item(16).ToString

  End Sub

  ''' <summary>
  ''' After a delete the saved row may no longer exist; RefreshData then falls back to the first
  ''' radio.
  ''' </summary>
  Private Sub mnuRadio_DeleteCache_Click(sender As Object, e As EventArgs) Handles mnuRadio_DeleteCache.Click

    ' Delete Radio & History Information
    frmCacheDelete.ShowDialog()
    RefreshData()

  End Sub

  Private Sub mnuEquipment_Types_Click(sender As Object, e As EventArgs) Handles mnuEquipment_Types.Click

    ' Open form to define Equipment Types
    Dim wfrm As New frmEquipType
    wfrm.ShowDialog()
    wfrm.Close()

  End Sub

  ''' <summary>
  ''' When the equipment form reports a change through parmRadioCache, only the tables and the radio
  ''' combo are reloaded; the other combos and the displayed record are not rebuilt.
  ''' </summary>
  Private Sub mnuEquipment_Equip_Click(sender As Object, e As EventArgs) Handles mnuEquipment_Equip.Click

    ' Open form to add equipment inventory
    Dim wfrm As New frmEquip
    wfrm.ShowDialog()
    If wfrm.parmRadioCache Then
      Dim wTable As Integer = r, wRow As Integer = i
      LoadRadioData()
      LoadComboRadio()
      ' The combo loader moves the cursor, which must still point at the displayed record.
      r = wTable
      i = wRow
    End If
    wfrm.Close()

  End Sub

  ''' <summary>
  ''' The directory path is both copied to the clipboard and shown, so it can be pasted into a file
  ''' browser.
  ''' </summary>
  Private Sub mnuEquipment_Waybills_Directory_Click(sender As Object, e As EventArgs) Handles mnuEquipment_Waybills_Directory.Click

    ' Copy the directory path to the clipboard
    Clipboard.SetText(gWaybill_Directory)

    'Display a message with the directory path for the waybill
    MessageBox.Show("This is the directory where your Waybills are located." & vbCrLf & vbCrLf & gWaybill_Directory, gMsgText)
  End Sub

  Private Sub mnuEquipment_Waybills_Click(sender As Object, e As EventArgs) Handles mnuEquipment_Waybills.Click

    ' Open form to create waybill from records
    Dim wfrm As New frmWaybill
    wfrm.ShowDialog()

  End Sub

  Private Sub menuRadio_Defective_Click(sender As Object, e As EventArgs) Handles menuRadio_Defective.Click

    ' Open form to mark the radio defective
    If (txtLastName.Text = "Bad Radio" OrElse txtLastName.Text.Length = 0) = False Then
      MessageBox.Show("Radio MUST be checked back in before labeling it defective", gMsgText)
      Exit Sub
    End If

    Dim wForm As New frmDefective
    wForm.parmRadioCache = txtRadioCache.Text
    ' CInt needs txtRadioNumber and txtID to hold numbers, which they do once LoadSelectRadio has
    ' shown a row.
    wForm.parmRadioNbr = CInt(txtRadioNumber.Text)
    wForm.parmRadioId = CInt(txtID.Text)
    wForm.ShowDialog()
    RefreshData()

  End Sub

  Private Sub mnuPersonnel_Chart_Click(sender As Object, e As EventArgs) Handles mnuPersonnel_Chart.Click

    ' Display the personnel chart form.
    Dim wForm As New frmPersonnelChart
    wForm.ShowDialog()

  End Sub

End Class
