Imports System.Data.SQLite
Imports System.Drawing.Printing
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.Rendering
Imports MigraDoc.DocumentObjectModel.Styles
Imports MigraDoc.DocumentObjectModel.Tables

Module Module1

    'This code is essentially self contained to be used between different iterations of radio cache

    'Project Variables
    Public gIncidentName As String      'Global variable for name
    Public gIncidentNumber As String    'Global variable for incident number

    ' Parameters and option variables

    Public oFun As New DORSARA.Functions    'Create instance of MSE DLL
    'Create SQLite connection and others
    Public gDB_path As String = "D:\Databases\RadioCache4.db"
    Public gDB_name As String = "\RadioCache4.db"
    Public gPath As String = Application.StartupPath
    Public gDB_versionProg As String = "4.4"
    Public gDB_versionDB As String = ""
    Public gWaybill_Directory As String = gPath + "\Waybills"
    Public oConn As New SQLiteConnection
    Public gIncidentId As Integer = 1
    Public gMsgText As String = "Radio Cache"
    Public gIncidentAdd As String = "Add"

    ''' <summary>
    ''' Holds 201 entries, indexes 0 to 200.
    ''' </summary>
    Public gWaybillSelects(200) As Integer
    Public gWaybillIndex As Integer = 0

    ''' <summary>
    ''' The DataVersion row with id 1 must exist, or Rows(0) throws. Its second column is compared
    ''' as exact text, so "4.40" does not match "4.4".
    ''' </summary>
    Public Function CheckDB_Version() As Boolean
        Dim lSQL As String = "SELECT * FROM DataVersion WHERE id=1"
        Dim lData As DataTable
        oConn = oFun.OpenConnection(gDB_path)
        Try
            lData = oFun.ReadDB(oConn, lSQL)
            gDB_versionDB = lData.Rows(0).Item(1)
        Finally
            oFun.CloseDB(oConn)
        End Try
        If gDB_versionProg <> gDB_versionDB Then
            CheckDB_Version = False
        Else
            CheckDB_Version = True
        End If
    End Function

    ''' <summary>
    ''' Only the first 15 characters of the name are used. For example, "North Ridge Complex"
    ''' becomes "North Ridge Com_2024-05-01-13-07.PDF". The stamp is to the minute, so two calls in
    ''' the same minute give the same name.
    ''' </summary>
    Public Function CreateWaybillName() As String
        Dim lLen As Integer = gIncidentName.Length
        If lLen > 15 Then lLen = 15
        Return gWaybill_Directory & "\" & gIncidentName.Substring(0, lLen) & "_" & Format(Now, "yyyy-MM-dd-HH-mm") & ".PDF"
    End Function

    Public Sub Doc_Waybill(aDate As DateTime, aShipTo As String, aShipFrom As String, aContact As String, aContactPhone As String)
        'Code mainly produced from documentation that come with MigraDoc

        Dim document As New Document
        Dim section As Section = document.AddSection
        Dim lRow As Row
        Dim lData, lWeight As DataTable        'Data table used to get values from database
        Dim i As Integer         'Counter
        Dim lSQL As String
        Dim lItems As Integer = 0     'Number of waybill rows
        Dim lAddress(4) As String       'Array of address strings

        oConn = oFun.OpenConnection(gDB_path)
        Try
            lSQL = "Select * from Q_Waybill "
            lData = oFun.ReadDB(oConn, lSQL)

            lSQL = "Select * from Q_Waybill_Weight "
            lWeight = oFun.ReadDB(oConn, lSQL)
        Finally
            oFun.CloseDB(oConn)
        End Try

        lItems = lData.Rows.Count

        'Create documnt
        '---------------
        'Set styles
        With document.Styles("Normal")
            .Font.Name = "Book Antiqua"
        End With

        'Overwrite heading style
        Dim style As Style = document.Styles("Heading1")
        style.Font.Name = "Arial"
        style.Font.Size = 16
        style.Font.Bold = True

        'Create table style
        Dim tStyle As Style = document.Styles.AddStyle("Table", "Normal")
        tStyle.Font.Name = "Arial"
        tStyle.Font.Size = 9
        tStyle.Font.Bold = True

        'Print general top
        '----------------
        Dim tTable As Table = section.AddTable()
        tTable.Style = "Table"
        tTable.AddColumn("3cm")
        tTable.AddColumn("3cm")
        tTable.AddColumn("5cm")

        lRow = tTable.AddRow()
        lRow.Cells(0).AddParagraph("Date: " & aDate)
        lRow.Cells(2).AddParagraph("Interagency Incident Waybill")

        section.AddParagraph()

        'Print ship from to label
        '-------------------------
        Dim lShipT1 As Table = section.AddTable()
        lShipT1.Style = "Table"
        lShipT1.AddColumn("6cm")
        lShipT1.AddColumn("2cm")
        lRow = lShipT1.AddRow()
        lRow.Cells(0).AddParagraph("Ship To: ")
        lRow.Cells(1).AddParagraph("Ship From: ")

        section.AddParagraph()

        'Print ship to address
        '-----------------------------
        Dim lShipT2 As Table = section.AddTable()
        lShipT2.Style = "Table"
        lShipT2.AddColumn("6cm")
        lShipT2.AddColumn("6cm")
        lRow = lShipT2.AddRow()
        lAddress = SeparateAddress(aShipTo)
        lRow.Cells(0).AddParagraph(lAddress(0) + vbNewLine + lAddress(1) + vbNewLine + lAddress(2) + vbNewLine + lAddress(3))
        lAddress = SeparateAddress(aShipFrom)
        lRow.Cells(1).AddParagraph(lAddress(0) + vbNewLine + lAddress(1) + vbNewLine + lAddress(2) + vbNewLine + lAddress(3))

        section.AddParagraph()

        'Print id table
        '----------------
        Dim lIdTable As Table = section.AddTable()
        lIdTable.Style = "Table"
        lIdTable.AddColumn("7cm")
        lIdTable.AddColumn("7cm")
        lRow = lIdTable.AddRow
        lRow.Cells(0).AddParagraph("Incident Name: " & gIncidentName)
        lRow.Cells(1).AddParagraph("Incident Number: " & gIncidentNumber)

        'Print first 3 lines of waybill table
        '---------------------------------------

        Dim lNoteT1 As Table = section.AddTable()
        lNoteT1.Style = "Table"
        lNoteT1.AddColumn("7cm")
        lNoteT1.AddColumn("3cm")
        lNoteT1.AddColumn("3cm")
        lRow = lNoteT1.AddRow()
        lRow.Cells(0).AddParagraph("Contact: " & aContact & "....." & aContactPhone)
        ' Q_Waybill_Weight must return at least one row, and its first column is printed as the
        ' total weight.
        lRow.Cells(1).AddParagraph("Weight: " & lWeight.Rows(0).Item(0))
        ' Pieces counts item rows, not the summed Qty. Two rows with Qty 5 and 3 show 2.
        lRow.Cells(2).AddParagraph("Pieces: " & lData.Rows.Count)

        section.AddParagraph()

        'Start waybill header
        '--------------------
        Dim lWaybillHeader As Table = section.AddTable()
        lWaybillHeader.Style = "Table"
        lWaybillHeader.AddColumn("2cm")
        lWaybillHeader.AddColumn("4cm")
        lWaybillHeader.AddColumn("2cm")
        lWaybillHeader.AddColumn("2cm")
        lWaybillHeader.AddColumn("5cm")
        lWaybillHeader.AddColumn("5cm")
        lRow = lWaybillHeader.AddRow()
        lRow.Cells(0).AddParagraph("Item #")
        lRow.Cells(1).AddParagraph("NFES & Kit")
        lRow.Cells(2).AddParagraph("Qty")
        lRow.Cells(3).AddParagraph("Weight")
        lRow.Cells(4).AddParagraph("Desc")
        lRow.Cells(5).AddParagraph("S #")

        section.AddParagraph()  'Add to seperate waybill tables

        'Build waybill table
        '-------------------
        For i = 0 To lItems - 1
            Dim lWaybill As Table = section.AddTable()
            lWaybill.Style = "Table"
            lWaybill.AddColumn("2cm")
            lWaybill.AddColumn("4cm")
            lWaybill.AddColumn("2cm")
            lWaybill.AddColumn("2cm")
            lWaybill.AddColumn("5cm")
            lWaybill.AddColumn("4cm")

            lRow = lWaybill.AddRow()
            lRow.Cells(0).AddParagraph(i + 1)
            ' The columns of Q_Waybill are read by position: 0 is S #, 1 and 2 are NFES & Kit, 3
            ' is Desc, 4 is Qty and 5 is Weight. Changing the column order of the query changes
            ' what prints.
            lRow.Cells(1).AddParagraph(lData.Rows(i).Item(2) & vbNewLine & lData.Rows(i).Item(1))
            lRow.Cells(2).AddParagraph(lData.Rows(i).Item(4))
            lRow.Cells(3).AddParagraph(lData.Rows(i).Item(5))
            lRow.Cells(4).AddParagraph(lData.Rows(i).Item(3))
            lRow.Cells(5).AddParagraph(lData.Rows(i).Item(0))
        Next

        section.AddParagraph()  'Add space between waybill and signature block
        section.AddParagraph()

        'Add bottom signature line
        '--------------------------
        Dim lSigLine As Table = section.AddTable()
        lSigLine.Style = "Table"
        lSigLine.AddColumn("9cm")
        lSigLine.AddColumn("4cm")
        lSigLine.AddColumn("5cm")
        lRow = lSigLine.AddRow
        lRow.Cells(0).AddParagraph("Received by  (Signature)")
        lRow.Cells(1).AddParagraph("Position Title")
        lRow.Cells(2).AddParagraph("Date/Time")

        ' These empty paragraphs are the only thing placing the bottom id table. It follows the
        ' signature block wherever the content ends, not at a fixed page position.
        section.AddParagraph()  'Add space before id table at bottom
        section.AddParagraph()
        section.AddParagraph()
        section.AddParagraph()
        section.AddParagraph()
        section.AddParagraph()
        section.AddParagraph()

        'Print id table at bottom of last page
        '---------------------------------------
        Dim lIdTableBot As Table = section.AddTable()
        lIdTableBot.Style = "Table"
        lIdTableBot.AddColumn("7cm")
        lIdTableBot.AddColumn("7cm")
        lRow = lIdTableBot.AddRow
        lRow.Cells(0).AddParagraph("Incident Name: " & gIncidentName)
        lRow.Cells(1).AddParagraph("Incident Number: " & gIncidentNumber)
        '---------------
        'End document creation

        ' Output document and save
        '-------------------------
        Dim renderer As New PdfDocumentRenderer()
        renderer.Document = document
        renderer.RenderDocument()

        ' The directory must already exist for Save to succeed.
        Dim filename As String = gWaybill_Directory & "\Waybills_" & Format(Now, "yy-MM-dd_HH-mm-ss") + ".pdf"
        renderer.PdfDocument.Save(filename)

        ' Opens the saved file with whatever program Windows associates with .pdf.
        Process.Start(filename)
    End Sub

    ''' <summary>
    ''' Splits a CR LF separated address into at most five lines. Slots that no line reaches stay
    ''' Nothing, and the callers print only the first four. A sixth line overruns the array, so the
    ''' Catch returns the five lines already filled. A Nothing address fails at its Length inside
    ''' the Try and returns five Nothing slots.
    ''' </summary>
    Public Function SeparateAddress(aAddress As String) As Array
        'Function to separate address into several strings that can be used to nicely display address on waybill
        Dim oOutput(4) As String      'String array of output
        Dim lFromLoc As Integer = 1     'Location to start search
        Dim lFromFound As Integer       'Place address is found

        Dim i As Integer = 0            'Counter

        Try
            Do
                lFromFound = InStr(lFromLoc, aAddress, vbNewLine)           'Get location of next newline
                If lFromFound = 0 Then                          'Found last line
                    ' InStr counts from 1 but Substring counts from 0, hence the minus one. A
                    ' trailing newline leaves an empty last line here rather than an error.
                    oOutput(i) = aAddress.Substring(lFromLoc - 1, aAddress.Length - lFromLoc + 1)
                    Exit Do
                End If

                oOutput(i) = aAddress.Substring(lFromLoc - 1, lFromFound - lFromLoc)    'Get string between lFromLoc and lFromFound
                i += 1
                ' vbNewLine is two characters (CR LF), so the next search starts just past both of
                ' them.
                lFromLoc = lFromFound + 2
            Loop
        Catch ex As Exception
            i = 0
        End Try

        Return oOutput
    End Function

    ''' <summary>
    ''' For example, O'Brien becomes O''Brien, which SQLite reads back as O'Brien inside a quoted
    ''' literal.
    ''' </summary>
    Public Function EditTextForQuotes(aOrigText As String) As String
        'Function takes in a text string and replaces all single quotes with double quotes so it can be saved to an SQLite DB
        Return Replace(aOrigText, "'", "''")
    End Function

End Module
