Partial Public Class frmAIFM
    Inherits System.Windows.Forms.Form

#Region "Code for File Export"
    ''' <summary>
    ''' Writes one report file with an AIFRecordInfo for every row of AIFs. Each fund's section
    ''' flags, ordering rules and mandatory rows are checked while writing. Any failed check aborts
    ''' the whole file, not just one fund: the file is deleted and ExportFileNumber restored. Only a
    ''' file that passes FileValidation is kept, and only then is its number stored in AIFM.
    ''' </summary>
    Private Sub CreateXMLfileAIF()

        ' The folder step runs in its own Try, separate from the export. A failure here only shows
        ' ex.Message, and control still reaches the counter increment below. The ExportFiles path
        ' is built the same way here, when the file is opened and when it is deleted, so all three
        ' must change together if the folder name changes.
        Try
            ' DirectoryExists is checked first, so an existing folder is left untouched and MkDir
            ' runs only when the folder is missing. Example: on a first run the folder is created;
            ' on later runs this block does nothing.
            If Not My.Computer.FileSystem.DirectoryExists(ApplicationDirectory & "\ExportFiles") Then
                ' MkDir receives the full path built from ApplicationDirectory. An exception from
                ' it, such as missing rights, goes to the Catch just below rather than to the
                ' export handlers.
                MkDir(ApplicationDirectory & "\ExportFiles")
            End If
        Catch ex As Exception
            ' A folder that cannot be created is only reported and the export goes on. Opening the
            ' file then fails if the folder is missing.
            MsgBox(ex.Message)
        End Try

        ' This outer Try spans the counter increment, the file name, the stream, the writer and
        ' the inner Try that writes the report. Each path that ends without a kept file subtracts
        ' the 1 added here, so an abandoned attempt leaves ExportFileNumber where it started. The
        ' same form field is raised and stored by CreateXMLfileAIFcancel, so report files and
        ' cancellation files draw their numbers from one sequence.
        Try
            ' The counter is raised before the file name is built so the name carries the next
            ' number. Every path that abandons the file subtracts 1 again: no funds, failed
            ' validation, or any exception after the writer is set up. The new value reaches the
            ' database only through the AIFM update after validation passes. Example: with
            ' ExportFileNumber at 6 the file is numbered 000007; if validation fails the counter
            ' is back at 6 and the next attempt reuses 000007.
            ExportFileNumber = ExportFileNumber + 1

            ' strCode is used only to build the file name. Each AIFMNationalCode element reads
            ' txtCode again, trimmed but with any backslash kept, so the file name and the element
            ' text can differ for a code containing a backslash.
            Dim strCode As String
            ' A backslash in the manager code would act as a folder separator in the path below,
            ' so it is swapped for "-" in the file name only. Example: "AB\12" gives a file name
            ' starting "AB-12_".
            strCode = txtCode.Text.Trim.Replace("\", "-")
            ' The name is built from the code, "_DATAIF_CY_", the counter padded to six digits,
            ' "_", the last two digits of the current year and ".xml". Example: code AB-12 with
            ' counter 7 gives AB-12_DATAIF_CY_000007_, then two year digits and .xml. Counters
            ' above 999999 simply produce more digits.
            ExportFilename = strCode & "_DATAIF_CY_" & Format(ExportFileNumber, "000000") & "_" & Format(Now, "yy") & ".xml"
            ' FileMode.Create replaces any existing file with the same name. An exception here or
            ' in the writer constructor reaches the outermost Catch, which reports it and restores
            ' the counter. The inner handler that deletes the file does not cover these two lines.
            Dim fs As New System.IO.FileStream(ApplicationDirectory & "\ExportFiles\" & ExportFilename, IO.FileMode.Create)
            ' The writer wraps fs and encodes text as UTF-8, so every element written below goes
            ' straight into this file. No code in the inner Try reopens the file. The one stream
            ' stays open until the Close calls before validation or in one of the cleanup paths.
            Dim w As New System.Xml.XmlTextWriter(fs, System.Text.Encoding.UTF8)

            ' From here on, every exit either keeps a validated file or deletes the file and
            ' undoes the counter increment.
            Try
                ' Indented formatting only adds line breaks and indentation between elements. It
                ' does not change any element text or the order of elements.
                w.Formatting = Xml.Formatting.Indented
                ' WriteStartDocument must come first: it emits the XML declaration, and the writer
                ' refuses it once any other node has been written.
                w.WriteStartDocument()
                ' A comment written at this point lands in the prolog, before the root element.
                ' Its text is fixed and does not depend on the data.
                w.WriteComment("XML report created with DALDEVIK AIFMD Reporter V2")
                ' AIFReportingInfo is the single root element. It stays open for the whole fund
                ' loop and is closed either in the no-funds branch or just before Flush, so every
                ' AIFRecordInfo ends up inside it.
                w.WriteStartElement("AIFReportingInfo")

                ' Declares the xsi prefix so the schema-location attribute written next uses a
                ' bound prefix.
                w.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                w.WriteAttributeString("xsi:noNamespaceSchemaLocation", "AIFMD_DATAIF_V1.2.xsd")
                ' Every file reports CY as its member state, whatever the funds' domiciles are.
                w.WriteAttributeString("ReportingMemberState", "CY")
                ' Local clock time in yyyy-MM-ddTHH:mm:ss form, 24-hour, with no time zone offset.
                w.WriteAttributeString("CreationDateAndTime", Format(Now, "yyyy-MM-dd") & "T" & Format(Now, "HH:mm:ss"))
                ' The Version attribute is fixed at 1.0 and does not follow the schema file name
                ' given above.
                w.WriteAttributeString("Version", "1.0")

                ' Set for each reporting fund from PredominantAIFType before the PEQF-only
                ' sections read it.
                Dim strType As String = ""

                ' strSQL holds only the fund query. Each child table further down gets its own
                ' query string, command and adapter.
                Dim strSQL As String

                ' The fund-code order here is the order of the records in the file.
                strSQL = "SELECT * FROM AIFs ORDER BY AIFcode"

                ' DataTable is a variable name here and holds every fund row. Inside the loop the
                ' name DataRow also means the current fund row wherever it is indexed, as in
                ' DataRow("AIFcode"), while "As DataRow" in nested loops still names the type.
                Dim DataTable As New DataTable

                ' Every query in this method, the fund list and each child table, runs on objConn,
                ' the connection held by the form. No Open or Close call on it appears in this
                ' method.
                Dim objCommand As New OleDb.OleDbCommand(strSQL, objConn)
                objCommand.CommandType = CommandType.Text
                Dim oleAdapter As New OleDb.OleDbDataAdapter(objCommand)
                ' AddWithKey makes Fill also load key information, so the in-memory table carries
                ' the key columns of AIFs. Every child query below uses the same setting.
                oleAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                ' Fill reads all of AIFs into memory before any fund record is written, so the
                ' loop works on this snapshot and does not go back to the fund table.
                oleAdapter.Fill(DataTable)
                ' Only the local reference is cleared. The adapter keeps its own reference to the
                ' command, and no command in this method is disposed.
                objCommand = Nothing

                ' An empty AIFs table goes to the Else branch, which discards the file.
                If DataTable.Rows.Count > 0 Then

                    ' Each pass handles one fund in a fixed order: reporting-code cross-check,
                    ' section completeness, then the AIFRecordInfo body with its child tables. A
                    ' throw in any fund ends the loop, so later funds are never reached and the
                    ' whole file is discarded.
                    For Each DataRow As DataRow In DataTable.Rows

                        ' A DBNull in AIFReportingCode cannot be converted to Integer and throws.
                        ' The Catch at the end then shows the exception and discards the file.
                        Dim intREporting As Integer = DataRow("AIFReportingCode")
                        ' These reporting codes switch on two extra consistency checks for the
                        ' fund. Every principal-exposure sub-asset must appear among the
                        ' individual exposures, and the NET_EQTY_DELTA, NET_CS01 and NET_DV01 risk
                        ' measures must all be present. The list starts and ends with ";" and the
                        ' lookup wraps the code in ";" on both sides, so a code only matches a
                        ' whole entry. Example: code 2 finds ";2;"; code 1 searches for ";1;",
                        ' which does not occur inside ";11;" or ";12;", so the flag stays False.
                        Dim strReporting As String = ";2;3;5;6;8;9;11;12;14;15;17;18;20;21;23;24;26;27;29;30;32;33;35;36;37;38;39;40;41;42;43;44;45;"
                        ' blnTrading is declared inside the loop, so it starts False for each fund
                        ' and never carries over from the previous one.
                        Dim blnTrading As Boolean = False
                        ' The Integer is concatenated into the search text before the lookup.
                        ' Example: code 11 builds ";11;", which is in the list, so the fund counts
                        ' as trading.
                        If strReporting.IndexOf(";" & intREporting & ";") > -1 Then
                            ' blnTrading is read in two places: after the asset type exposures and
                            ' after the market risk measures. Both sit inside the
                            ' individual-information block, so the two checks run only for content
                            ' types 2 and 4.
                            blnTrading = True
                        End If

                        ' strSubAssets is declared per fund, so the codes it collects come only
                        ' from this fund's principal exposures and start empty each time.
                        Dim strSubAssets As String = ""

                        ' Cross-check between the fund's reporting code and AIFMReportingCode:
                        ' fund code 1 needs manager code 1, 2 to 34 needs 2 to 5, and above 34
                        ' needs 6 or more. A fund code of 0 or below matches no Case and passes
                        ' unchecked.
                        Select Case intREporting
                            ' Example: a fund with reporting code 1 under a manager whose code is
                            ' 3 stops the export at this point.
                            Case 1
                                ' AIFMReportingCode is not changed anywhere in this method, so
                                ' every fund in the file is compared with the same manager code.
                                If AIFMReportingCode <> 1 Then
                                    ' The message names the fund so the user can find the row. The
                                    ' throw that follows carries only the fixed marker text.
                                    MsgBox("The AIFM Reporting Code is not 1. The AIF Reporting Code cannot be 1 for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                    ' Every validation failure shows its own MsgBox first and then
                                    ' throws an ApplicationException whose message is exactly
                                    ' "ValidationErrorUser". The Catch at the end of the method
                                    ' compares against that text so it can skip a second,
                                    ' technical message box while still deleting the file and
                                    ' restoring ExportFileNumber. A new check must throw with the
                                    ' same text, or the user also sees the full exception.
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If
                            ' Example: fund code 20 passes with manager code 4, but fails with
                            ' manager code 1 or 6.
                            Case 2 To 34
                                ' The manager code must lie in 2 to 5 inclusive; the bounds 2 and
                                ' 5 themselves pass.
                                If AIFMReportingCode < 2 Or AIFMReportingCode > 5 Then
                                    MsgBox("The AIFM Reporting Code is not between 2 and 5. The AIF Reporting Code cannot be between 2 and 34 for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If
                            ' Case Is > 34 catches every fund code from 35 upward. Example: fund
                            ' code 40 with manager code 5 fails; with manager code 6 or higher it
                            ' passes.
                            Case Is > 34
                                If AIFMReportingCode < 6 Then
                                    MsgBox("The AIFM Reporting Code is less than 6. The AIF Reporting Code cannot be greater than 34 for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If
                        End Select

                        ' AIFContentType selects the extra sections. Types 2 and 4 need the
                        ' Individual sections and leverage, 5 needs leverage only, and 1 needs
                        ' nothing beyond the four sections checked first. Any other value also
                        ' needs only those four, since it matches no Case. The same value later
                        ' decides which XML blocks are written.
                        Dim intContent As Integer = DataRow("AIFContentType")

                        ' Completeness is enforced only for funds that report (AIFNoReportingFlag
                        ' 0). A section flag of 0 means that section was not completed.
                        If DataRow("AIFNoReportingFlag") = 0 Then
                            ' The four basic sections are tested in a fixed order, and the first
                            ' one still at 0 throws. So the user sees one missing section per run,
                            ' even when several are missing.
                            If DataRow("AIFSectionD") = 0 Then
                                MsgBox("You have to complete the Identification section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If
                            If DataRow("AIFSectionP1") = 0 Then
                                MsgBox("You have to complete the Identification 2 section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If
                            If DataRow("AIFSectionP2") = 0 Then
                                MsgBox("You have to complete the Principal section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If
                            ' Example: with D, P1 and P2 set but P3 at 0, the export stops here
                            ' and names Principal 2.
                            If DataRow("AIFSectionP3") = 0 Then
                                MsgBox("You have to complete the Principal 2 section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If
                            ' The same intContent value drives these checks and, further down,
                            ' which blocks are written. The two must stay in step when a content
                            ' type is added or changed.
                            Select Case intContent
                                ' Content type 1 needs only the four sections checked above.
                                Case 1
                                ' Case 2 and Case 4 run the same five checks in the same order:
                                ' Individual 2 to 5, then Leverage Info.
                                Case 2
                                    ' Content types 2 and 4 also write the Individual blocks
                                    ' later, and these flags are the only check that those
                                    ' sections were filled before writing starts.
                                    If DataRow("AIFSectionI2") = 0 Then
                                        MsgBox("You have to complete the Individual 2 section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If
                                    If DataRow("AIFSectionI3") = 0 Then
                                        MsgBox("You have to complete the Individual 3 section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If
                                    If DataRow("AIFSectionI4") = 0 Then
                                        MsgBox("You have to complete the Individual 4 section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If
                                    If DataRow("AIFSectionI5") = 0 Then
                                        MsgBox("You have to complete the Individual 5 section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If
                                    If DataRow("AIFSectionL") = 0 Then
                                        MsgBox("You have to complete the Leverage Info section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If
                                ' Case 4 repeats the Case 2 checks. Example: content type 4 with
                                ' every section set except Leverage Info fails only on the last
                                ' check.
                                Case 4
                                    ' Principal Information have already been checked
                                    If DataRow("AIFSectionI2") = 0 Then
                                        MsgBox("You have to complete the Individual 2 section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If
                                    If DataRow("AIFSectionI3") = 0 Then
                                        MsgBox("You have to complete the Individual 3 section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If
                                    If DataRow("AIFSectionI4") = 0 Then
                                        MsgBox("You have to complete the Individual 4 section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If
                                    If DataRow("AIFSectionI5") = 0 Then
                                        MsgBox("You have to complete the Individual 5 section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If
                                    If DataRow("AIFSectionL") = 0 Then
                                        MsgBox("You have to complete the Leverage Info section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If
                                ' Content type 5 needs only the leverage section. This matches the
                                ' later rule that type 5 writes leverage information but no
                                ' individual information.
                                Case 5
                                    ' Principal Information have already been checked
                                    If DataRow("AIFSectionL") = 0 Then
                                        MsgBox("You have to complete the Leverage Info section for fund " & DataRow("AIFcode"), MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If
                            End Select
                        End If

                        ' AIF Identification
                        w.WriteStartElement("AIFRecordInfo")
                        ' From here on the call order is the element order in the file. New
                        ' elements must be inserted at the position the schema expects. FilingType
                        ' is written as stored and trimmed, with no check of its value.
                        w.WriteElementString("FilingType", DataRow("AIFFilingType").ToString.Trim)
                        ' WriteElementString takes a String, and passing the field value directly
                        ' relies on VB converting the Object at run time in the current culture. A
                        ' DBNull value cannot be converted to String and throws. The Catch at the
                        ' end shows that exception in full and discards the file.
                        w.WriteElementString("AIFContentType", DataRow("AIFContentType"))
                        ' Dates are written as date only, yyyy-MM-dd, with no time part.
                        w.WriteElementString("ReportingPeriodStartDate", Format(DataRow("ReportingPeriodStartDate"), "yyyy-MM-dd"))
                        ' The yyyy-MM-dd pattern turns the stored date into text. The start and
                        ' end dates are not compared with each other here.
                        w.WriteElementString("ReportingPeriodEndDate", Format(DataRow("ReportingPeriodEndDate"), "yyyy-MM-dd"))
                        w.WriteElementString("ReportingPeriodType", DataRow("ReportingPeriodType").ToString.Trim)
                        ' ReportingPeriodYear is passed as the raw field value and converted to
                        ' text at run time, with no trimming.
                        w.WriteElementString("ReportingPeriodYear", DataRow("ReportingPeriodYear"))
                        ' The obligation-change group is written when the frequency code is
                        ' non-blank or the contents code is above 0. Each of those two is written
                        ' only if set, but once either is set the quarter becomes mandatory. With
                        ' neither set, the whole group, quarter included, is left out.
                        If DataRow("AIFReportingObligationChangeFrequencyCode").ToString.Trim.Length > 0 Or DataRow("AIFReportingObligationChangeContentsCode") > 0 Then
                            ' Each optional part has its own test. Example: a blank frequency code
                            ' with contents code 2 writes only the contents code, and the quarter
                            ' is still required.
                            If DataRow("AIFReportingObligationChangeFrequencyCode").ToString.Trim.Length > 0 Then w.WriteElementString("AIFReportingObligationChangeFrequencyCode", DataRow("AIFReportingObligationChangeFrequencyCode").ToString.Trim)
                            ' The contents code is compared as a number, but written through
                            ' ToString.Trim.
                            If DataRow("AIFReportingObligationChangeContentsCode") > 0 Then w.WriteElementString("AIFReportingObligationChangeContentsCode", DataRow("AIFReportingObligationChangeContentsCode").ToString.Trim)
                            If DataRow("AIFReportingObligationChangeQuarter").ToString.Trim.Length > 0 Then
                                w.WriteElementString("AIFReportingObligationChangeQuarter", DataRow("AIFReportingObligationChangeQuarter").ToString.Trim)
                            Else
                                ' This throw comes after the frequency and contents elements have
                                ' already been written. The file is deleted anyway, so the partly
                                ' written group is never kept.
                                MsgBox(DataRow("AIFcode") & ": Reporting Obligation Change Quarter (12) cannot be empty if Frequency Code or Contents Code is filled.", MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If
                        End If
                        ' Stored flags map to xs:boolean text: 0 gives "false" and any other value
                        ' "true". Flags tested with "= 1" further down map the other way round, so
                        ' a stored 2 gives "true" with this test but "false" with those.
                        If DataRow("AIFLastReportingFlag") = 0 Then
                            w.WriteElementString("LastReportingFlag", "false")
                        Else
                            w.WriteElementString("LastReportingFlag", "true")
                        End If
                        Dim strQuest As String
                        ' Assumptions are read per fund in QuestionNumber order, and that order is
                        ' their order in the file.
                        strQuest = "SELECT * FROM AIFAssumptions WHERE AIFCode=? ORDER BY QuestionNumber"
                        Dim QuestionTable As New DataTable

                        Dim QuestionCommand As New OleDb.OleDbCommand(strQuest, objConn)
                        QuestionCommand.CommandType = CommandType.Text
                        ' OLE DB binds "?" placeholders by position, and "@AIFCode" is only a
                        ' label. Each query in this method has a single placeholder, filled with
                        ' the fund code as text.
                        QuestionCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                        Dim QuestionAdapter As New OleDb.OleDbDataAdapter(QuestionCommand)
                        QuestionAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                        ' This child query runs once for each fund inside the loop. The same holds
                        ' for every child table below, so a file with many funds issues one query
                        ' per fund and per table.
                        QuestionAdapter.Fill(QuestionTable)
                        QuestionCommand = Nothing

                        ' The Assumptions wrapper appears only when the fund has assumption rows,
                        ' listed in question-number order.
                        If QuestionTable.Rows.Count > 0 Then
                            ' Each assumption row writes its QuestionNumber through run-time
                            ' conversion and its description trimmed, even when blank.
                            w.WriteStartElement("Assumptions")
                            For Each QuestionRow As DataRow In QuestionTable.Rows
                                w.WriteStartElement("Assumption")
                                w.WriteElementString("QuestionNumber", QuestionRow("QuestionNumber"))
                                w.WriteElementString("AssumptionDescription", QuestionRow("AssumptionDescription").ToString.Trim)
                                w.WriteEndElement()
                            Next
                            w.WriteEndElement()
                        End If

                        ' AIFM, AIF Identification and name
                        w.WriteElementString("AIFMNationalCode", txtCode.Text.Trim)
                        ' AIFNationalCode carries the fund code trimmed. The child queries pass
                        ' DataRow("AIFcode").ToString untrimmed as their parameter, so the filter
                        ' value and this element can differ by surrounding spaces.
                        w.WriteElementString("AIFNationalCode", DataRow("AIFcode").ToString.Trim)
                        Dim strAIF As String = DataRow("AIFcode").ToString.Trim
                        ' AIFName is written trimmed and always present, even when the stored name
                        ' is blank.
                        w.WriteElementString("AIFName", DataRow("AIFName").ToString.Trim)
                        ' EEA flag: 0 gives "false" and any other stored value gives "true".
                        If DataRow("AIFEEAFlag") = 0 Then
                            w.WriteElementString("AIFEEAFlag", "false")
                        Else
                            w.WriteElementString("AIFEEAFlag", "true")
                        End If
                        ' The reporting code is written as stored. It was already converted to
                        ' intREporting and cross-checked against the manager code at the top of
                        ' the loop.
                        w.WriteElementString("AIFReportingCode", DataRow("AIFReportingCode"))
                        w.WriteElementString("AIFDomicile", DataRow("AIFDomicile").ToString.Trim)
                        ' InceptionDate uses the same yyyy-MM-dd pattern as the period dates, so a
                        ' time part in the stored value is dropped.
                        w.WriteElementString("InceptionDate", Format(DataRow("AIFInceptionDate"), "yyyy-MM-dd"))
                        ' The flag written here and the test on the next If use the same "= 0"
                        ' comparison. So "false" in the file always comes with the full
                        ' description, and "true" with the short record.
                        If DataRow("AIFNoReportingFlag") = 0 Then
                            w.WriteElementString("AIFNoReportingFlag", "false")
                        Else
                            w.WriteElementString("AIFNoReportingFlag", "true")
                        End If
                        ' Everything from here to the matching End If is written only for
                        ' reporting funds. For a no-reporting fund, the record holds just the
                        ' identification fields and flags written above.
                        If DataRow("AIFNoReportingFlag") = 0 Then

                            ' Closed by the WriteEndElement just before the record ends.
                            ' AIFPrincipalInfo, AIFIndividualInfo and AIFLeverageInfo all sit
                            ' inside it.
                            w.WriteStartElement("AIFCompleteDescription")

                            ' AIF Principal Information
                            w.WriteStartElement("AIFPrincipalInfo")

                            ' AIF Identification
                            If (Not IsDBNull(DataRow("AIFIdentifierLEI")) AndAlso DataRow("AIFIdentifierLEI").ToString.Trim.Length > 0) OrElse _
                                (Not IsDBNull(DataRow("AIFIdentifierISIN")) AndAlso DataRow("AIFIdentifierISIN").ToString.Trim.Length > 0) OrElse _
                                (Not IsDBNull(DataRow("AIFIdentifierCUSIP")) AndAlso DataRow("AIFIdentifierCUSIP").ToString.Trim.Length > 0) OrElse _
                                (Not IsDBNull(DataRow("AIFIdentifierSEDOL")) AndAlso DataRow("AIFIdentifierSEDOL").ToString.Trim.Length > 0) OrElse _
                                (Not IsDBNull(DataRow("AIFIdentifierTicker")) AndAlso DataRow("AIFIdentifierTicker").ToString.Trim.Length > 0) OrElse _
                                (Not IsDBNull(DataRow("AIFIdentifierRIC")) AndAlso DataRow("AIFIdentifierRIC").ToString.Trim.Length > 0) OrElse _
                                (Not IsDBNull(DataRow("AIFIdentifierECB")) AndAlso DataRow("AIFIdentifierECB").ToString.Trim.Length > 0) OrElse _
                                (Not IsDBNull(DataRow("OldAIFIdentifierNCACode")) AndAlso DataRow("OldAIFIdentifierNCACode").ToString.Trim.Length > 0) OrElse _
                                (Not IsDBNull(DataRow("OldAIFIdentifierNCACountryCode")) AndAlso DataRow("OldAIFIdentifierNCACountryCode").ToString.Trim.Length > 0) Then

                                ' AIF Identification
                                w.WriteStartElement("AIFIdentification")
                                ' Each identifier is written only when present and non-blank after
                                ' trimming. The AIFIdentification wrapper opened above appears
                                ' only when at least one identifier field is filled.
                                If Not IsDBNull(DataRow("AIFIdentifierLEI")) Then If DataRow("AIFIdentifierLEI").ToString.Trim <> "" Then w.WriteElementString("AIFIdentifierLEI", DataRow("AIFIdentifierLEI").ToString.Trim)
                                If Not IsDBNull(DataRow("AIFIdentifierISIN")) Then If DataRow("AIFIdentifierISIN").ToString.Trim <> "" Then w.WriteElementString("AIFIdentifierISIN", DataRow("AIFIdentifierISIN").ToString.Trim)
                                If Not IsDBNull(DataRow("AIFIdentifierCUSIP")) Then If DataRow("AIFIdentifierCUSIP").ToString.Trim <> "" Then w.WriteElementString("AIFIdentifierCUSIP", DataRow("AIFIdentifierCUSIP").ToString.Trim)
                                If Not IsDBNull(DataRow("AIFIdentifierSEDOL")) Then If DataRow("AIFIdentifierSEDOL").ToString.Trim <> "" Then w.WriteElementString("AIFIdentifierSEDOL", DataRow("AIFIdentifierSEDOL").ToString.Trim)
                                If Not IsDBNull(DataRow("AIFIdentifierTicker")) Then If DataRow("AIFIdentifierTicker").ToString.Trim <> "" Then w.WriteElementString("AIFIdentifierTicker", DataRow("AIFIdentifierTicker").ToString.Trim)
                                If Not IsDBNull(DataRow("AIFIdentifierRIC")) Then If DataRow("AIFIdentifierRIC").ToString.Trim <> "" Then w.WriteElementString("AIFIdentifierRIC", DataRow("AIFIdentifierRIC").ToString.Trim)
                                ' Identifiers are written in a fixed order, LEI, ISIN, CUSIP,
                                ' SEDOL, Ticker, RIC, ECB, whichever of them are filled.
                                If Not IsDBNull(DataRow("AIFIdentifierECB")) Then If DataRow("AIFIdentifierECB").ToString.Trim <> "" Then w.WriteElementString("AIFIdentifierECB", DataRow("AIFIdentifierECB").ToString.Trim)
                                ' An old NCA entry is started when its country code is filled, and
                                ' the old national code then becomes mandatory.
                                If Not IsDBNull(DataRow("OldAIFIdentifierNCACountryCode")) Then
                                    ' Example: a filled country code with a blank old national
                                    ' code writes the OldAIFIdentifierNCA start and the member
                                    ' state, then throws. The file is then deleted.
                                    If DataRow("OldAIFIdentifierNCACountryCode").ToString.Trim <> "" Then
                                        w.WriteStartElement("OldAIFIdentifierNCA")
                                        ' The member state inside the old NCA entry comes from the
                                        ' stored old country code, not the fixed CY written on the
                                        ' root.
                                        w.WriteElementString("ReportingMemberState", DataRow("OldAIFIdentifierNCACountryCode").ToString.Trim)
                                        If Not IsDBNull(DataRow("OldAIFIdentifierNCACode")) AndAlso DataRow("OldAIFIdentifierNCACode").ToString.Trim.Length > 0 Then
                                            w.WriteElementString("AIFNationalCode", DataRow("OldAIFIdentifierNCACode").ToString.Trim)
                                        Else
                                            MsgBox(DataRow("AIFcode") & ": You have to specify the Former country code for the Fund identifier (31-32).", MsgBoxStyle.Critical)
                                            Throw New ApplicationException("ValidationErrorUser")
                                        End If
                                        ' Closes OldAIFIdentifierNCA. It is reached only when the
                                        ' old national code was present.
                                        w.WriteEndElement()
                                    End If
                                End If
                                ' Closes AIFIdentification. When the old national code is the only
                                ' filled field, the outer test opens the wrapper but nothing is
                                ' written inside it, because the old entry needs the country code.
                                w.WriteEndElement()
                            End If

                            ' Share Class Identification
                            If DataRow("ShareClassFlag") = 0 Then
                                ' Flag 0 writes "false" and skips the share class query entirely.
                                w.WriteElementString("ShareClassFlag", "false")
                            Else
                                ' Any non-zero flag writes "true" and then reads the share
                                ' classes.
                                w.WriteElementString("ShareClassFlag", "true")
                                Dim strShareClass As String
                                ' Share classes are read in ShareClassRecordNumber order, which
                                ' becomes their order in the file.
                                strShareClass = "SELECT * FROM AIFShareClass WHERE AIFCode=? ORDER BY ShareClassRecordNumber"
                                Dim ShareClassTable As New DataTable

                                Dim ShareClassCommand As New OleDb.OleDbCommand(strShareClass, objConn)
                                ShareClassCommand.CommandType = CommandType.Text
                                ShareClassCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                Dim ShareClassAdapter As New OleDb.OleDbDataAdapter(ShareClassCommand)
                                ShareClassAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                ShareClassAdapter.Fill(ShareClassTable)
                                ShareClassCommand = Nothing

                                ' With the flag true but no share class rows, the file carries
                                ' "true" and no ShareClassIdentification element, and no error is
                                ' raised.
                                If ShareClassTable.Rows.Count > 0 Then
                                    w.WriteStartElement("ShareClassIdentification")
                                    For Each ShareClassRow As DataRow In ShareClassTable.Rows
                                        w.WriteStartElement("ShareClassIdentifier")
                                        ' Each identifier is written only when non-null and
                                        ' non-blank after trimming, in the fixed order national
                                        ' code, ISIN, CUSIP, SEDOL, Ticker, RIC.
                                        If Not IsDBNull(ShareClassRow("ShareClassNationalCode")) Then If ShareClassRow("ShareClassNationalCode").ToString.Trim <> "" Then w.WriteElementString("ShareClassNationalCode", ShareClassRow("ShareClassNationalCode").ToString.Trim)
                                        If Not IsDBNull(ShareClassRow("ShareClassIdentifierISIN")) Then If ShareClassRow("ShareClassIdentifierISIN").ToString.Trim <> "" Then w.WriteElementString("ShareClassIdentifierISIN", ShareClassRow("ShareClassIdentifierISIN").ToString.Trim)
                                        If Not IsDBNull(ShareClassRow("ShareClassIdentifierCUSIP")) Then If ShareClassRow("ShareClassIdentifierCUSIP").ToString.Trim <> "" Then w.WriteElementString("ShareClassIdentifierCUSIP", ShareClassRow("ShareClassIdentifierCUSIP").ToString.Trim)
                                        If Not IsDBNull(ShareClassRow("ShareClassIdentifierSEDOL")) Then If ShareClassRow("ShareClassIdentifierSEDOL").ToString.Trim <> "" Then w.WriteElementString("ShareClassIdentifierSEDOL", ShareClassRow("ShareClassIdentifierSEDOL").ToString.Trim)
                                        If Not IsDBNull(ShareClassRow("ShareClassIdentifierTicker")) Then If ShareClassRow("ShareClassIdentifierTicker").ToString.Trim <> "" Then w.WriteElementString("ShareClassIdentifierTicker", ShareClassRow("ShareClassIdentifierTicker").ToString.Trim)
                                        If Not IsDBNull(ShareClassRow("ShareClassIdentifierRIC")) Then If ShareClassRow("ShareClassIdentifierRIC").ToString.Trim <> "" Then w.WriteElementString("ShareClassIdentifierRIC", ShareClassRow("ShareClassIdentifierRIC").ToString.Trim)
                                        ' ShareClassName is always written, even when blank, while
                                        ' the identifiers above are skipped when blank.
                                        w.WriteElementString("ShareClassName", ShareClassRow("ShareClassName").ToString.Trim)

                                        ' Closes this ShareClassIdentifier. A share class row with
                                        ' every identifier blank still yields an element holding
                                        ' only ShareClassName.
                                        w.WriteEndElement()
                                    Next
                                    w.WriteEndElement()
                                End If
                            End If

                            ' AIF Description
                            w.WriteStartElement("AIFDescription")

                            ' The master-feeder status is written trimmed and in its stored case,
                            ' before the feeder test below.
                            w.WriteElementString("AIFMasterFeederStatus", DataRow("MasterAIFStatus").ToString.Trim)

                            ' The comparison ignores case, but the status is written above exactly
                            ' as stored. So "feeder" triggers the master lookup and is written as
                            ' "feeder".
                            If DataRow("MasterAIFStatus").ToString.Trim.ToUpper = "FEEDER" Then

                                Dim strMaster As String
                                ' Master rows are read in MasterRecordNumber order, which becomes
                                ' their order in the file.
                                strMaster = "SELECT * FROM AIFMaster WHERE AIFCode=? ORDER BY MasterRecordNumber"
                                Dim MasterTable As New DataTable

                                Dim MasterCommand As New OleDb.OleDbCommand(strMaster, objConn)
                                MasterCommand.CommandType = CommandType.Text
                                MasterCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                Dim MasterAdapter As New OleDb.OleDbDataAdapter(MasterCommand)
                                MasterAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                MasterAdapter.Fill(MasterTable)
                                MasterCommand = Nothing

                                ' An empty master table for a feeder fund takes the Else branch
                                ' and stops the export.
                                If MasterTable.Rows.Count > 0 Then

                                    w.WriteStartElement("MasterAIFsIdentification")
                                    For Each MasterRow As DataRow In MasterTable.Rows
                                        w.WriteStartElement("MasterAIFIdentification")
                                        ' AIFName here is the master fund's name, written trimmed
                                        ' even when blank.
                                        w.WriteElementString("AIFName", MasterRow("MasterName").ToString.Trim)
                                        ' The NCA block needs a non-null, non-blank member state.
                                        ' Otherwise the master entry holds only its name.
                                        If Not IsDBNull(MasterRow("MasterReportingMemberState")) Then
                                            If MasterRow("MasterReportingMemberState").ToString.Trim <> "" Then
                                                w.WriteStartElement("AIFIdentifierNCA")
                                                w.WriteElementString("ReportingMemberState", MasterRow("MasterReportingMemberState").ToString.Trim)
                                                ' Once the member state is filled, the national code
                                                ' is written even when blank.
                                                w.WriteElementString("AIFNationalCode", MasterRow("MasterNationalCode").ToString.Trim)
                                                ' Closes AIFIdentifierNCA.
                                                w.WriteEndElement()
                                            End If
                                        End If
                                        ' Closes this MasterAIFIdentification.
                                        w.WriteEndElement()
                                    Next
                                    w.WriteEndElement()
                                Else
                                    ' A feeder fund must have at least one master row; with none,
                                    ' the export stops.
                                    MsgBox(DataRow("AIFcode") & ": You have to specify the MASTER AIFs identification (42-44).", MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If
                            End If

                            ' Each child-table section below is guarded by a non-blank fund code.
                            ' With a blank code the section is skipped entirely, including its
                            ' "must have rows" check where it has one.
                            If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                Dim strPrime As String
                                ' Prime brokers are read in PrimeBrokersRecordNumber order, and no
                                ' ranking check is applied to them.
                                strPrime = "SELECT * FROM AIFPrimeBrokers WHERE AIFCode=? ORDER BY PrimeBrokersRecordNumber"
                                Dim PrimeTable As New DataTable

                                Dim PrimeCommand As New OleDb.OleDbCommand(strPrime, objConn)
                                PrimeCommand.CommandType = CommandType.Text
                                PrimeCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                Dim PrimeAdapter As New OleDb.OleDbDataAdapter(PrimeCommand)
                                PrimeAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                PrimeAdapter.Fill(PrimeTable)
                                PrimeCommand = Nothing

                                ' Prime brokers are optional: with no rows, no PrimeBrokers
                                ' element is written.
                                If PrimeTable.Rows.Count > 0 Then

                                    w.WriteStartElement("PrimeBrokers")
                                    For Each PrimeRow As DataRow In PrimeTable.Rows
                                        w.WriteStartElement("PrimeBrokerIdentification")
                                        ' EntityName is written for each broker even when blank.
                                        ' BIC and LEI follow only when filled.
                                        w.WriteElementString("EntityName", PrimeRow("EntityName").ToString.Trim)
                                        If Not IsDBNull(PrimeRow("EntityIdentificationBIC")) Then If PrimeRow("EntityIdentificationBIC").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationBIC", PrimeRow("EntityIdentificationBIC").ToString.Trim)
                                        If Not IsDBNull(PrimeRow("EntityIdentificationLEI")) Then If PrimeRow("EntityIdentificationLEI").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationLEI", PrimeRow("EntityIdentificationLEI").ToString.Trim)
                                        w.WriteEndElement()
                                    Next
                                    w.WriteEndElement()
                                End If
                            End If

                            ' Base Currency Description
                            w.WriteStartElement("AIFBaseCurrencyDescription")

                            ' The base currency is written trimmed in its stored case. Its
                            ' upper-cased form decides below whether FX details follow.
                            w.WriteElementString("BaseCurrency", DataRow("AIFBaseCurrencyDescriptionBaseCurrency").ToString.Trim)
                            ' The AUM amount is written through run-time conversion, without the
                            ' comma-to-dot replacement used for rates.
                            w.WriteElementString("AUMAmountInBaseCurrency", DataRow("AIFBaseCurrencyDescriptionAUMAmountInBaseCurrency"))
                            ' FX details are needed only for a base currency other than EUR, with
                            ' case ignored. The free-text rate description is needed only when the
                            ' rate type is not ECB. Example: USD with ECB writes type and rate;
                            ' USD with another type also writes the description; EUR writes
                            ' neither.
                            If DataRow("AIFBaseCurrencyDescriptionBaseCurrency").ToString.Trim.ToUpper <> "EUR" Then
                                ' The reference rate type is written as stored through run-time
                                ' conversion, with no trimming.
                                w.WriteElementString("FXEURReferenceRateType", DataRow("AIFBaseCurrencyDescriptionFXEURReferenceRateType"))
                                ' Numbers become text through ToString in the current culture,
                                ' which uses a comma as decimal separator under some cultures.
                                ' Replace turns it into the dot that XML decimals need. Default
                                ' numeric ToString adds no thousands separators, so the decimal
                                ' separator is the only comma that can appear. Example: 1,0825
                                ' becomes 1.0825.
                                w.WriteElementString("FXEURRate", DataRow("AIFBaseCurrencyDescriptionFXEURRate").ToString.Replace(",", "."))
                                ' Example: a rate type stored as "ecb" counts as ECB after
                                ' upper-casing, so no description is written.
                                If DataRow("AIFBaseCurrencyDescriptionFXEURReferenceRateType").ToString.Trim.ToUpper <> "ECB" Then
                                    ' The description is written trimmed and is present even when
                                    ' blank, as long as the rate type is not ECB.
                                    w.WriteElementString("FXEUROtherReferenceRateDescription", DataRow("AIFBaseCurrencyDescriptionFXEUROtherReferenceRateDescription").ToString.Trim)
                                End If
                            End If

                            ' Closes AIFBaseCurrencyDescription. Whether FX elements were written
                            ' or not, the wrapper is always present for a reporting fund.
                            w.WriteEndElement()

                            ' The NAV is written as stored, without comma replacement, and with no
                            ' sign test.
                            w.WriteElementString("AIFNetAssetValue", DataRow("AIFNetAssetValue"))

                            ' Funding Sources
                            If Not IsDBNull(DataRow("FirstFundingSourceCountry")) Then If DataRow("FirstFundingSourceCountry").ToString.Trim <> "" Then w.WriteElementString("FirstFundingSourceCountry", DataRow("FirstFundingSourceCountry").ToString.Trim)
                            If Not IsDBNull(DataRow("SecondFundingSourceCountry")) Then If DataRow("SecondFundingSourceCountry").ToString.Trim <> "" Then w.WriteElementString("SecondFundingSourceCountry", DataRow("SecondFundingSourceCountry").ToString.Trim)
                            If Not IsDBNull(DataRow("ThirdFundingSourceCountry")) Then If DataRow("ThirdFundingSourceCountry").ToString.Trim <> "" Then w.WriteElementString("ThirdFundingSourceCountry", DataRow("ThirdFundingSourceCountry").ToString.Trim)

                            ' The predominant type is written trimmed in its stored case. The PEQF
                            ' tests later compare against this exact text, so a lower-case "peqf"
                            ' does not match.
                            w.WriteElementString("PredominantAIFType", DataRow("PredominantAIFType").ToString.Trim)
                            ' Kept for the TypicalPositionSize and Companies Dominant Influence
                            ' sections, which appear only for PEQF funds. It is set for each
                            ' reporting fund before those sections read it.
                            strType = DataRow("PredominantAIFType").ToString.Trim

                            ' Hedge Fund Investment Strategies
                            If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                Dim strStrategies As String
                                ' All five strategy groups come from one table, split by the
                                ' category letter H, P, R, F or O. Each group is in record-number
                                ' order and has its own wrapper, written only when rows exist. The
                                ' order of the groups here is their order in the file.
                                strStrategies = "SELECT * FROM AIFInvestmentStrategies WHERE AIFCode=? AND InvestmentStrategiesCategory='H' ORDER BY AIFRecordNumber"
                                ' The H query fills a fresh table for each fund. The other four
                                ' categories declare their own tables in separate blocks.
                                Dim StrategiesTable As New DataTable

                                Dim StrategiesCommand As New OleDb.OleDbCommand(strStrategies, objConn)
                                StrategiesCommand.CommandType = CommandType.Text
                                StrategiesCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                Dim StrategiesAdapter As New OleDb.OleDbDataAdapter(StrategiesCommand)
                                StrategiesAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                StrategiesAdapter.Fill(StrategiesTable)
                                StrategiesCommand = Nothing

                                ' No hedge-fund rows means no HedgeFundInvestmentStrategies
                                ' wrapper at all, and no error.
                                If StrategiesTable.Rows.Count > 0 Then
                                    w.WriteStartElement("HedgeFundInvestmentStrategies")
                                    For Each StrategiesRow As DataRow In StrategiesTable.Rows
                                        w.WriteStartElement("HedgeFundStrategy")
                                        ' The strategy type is trimmed, and the MULT_HFND test
                                        ' below compares the trimmed value too.
                                        w.WriteElementString("HedgeFundStrategyType", StrategiesRow("StrategyType").ToString.Trim)
                                        ' PrimaryStrategyFlag: 0 gives "false", any other stored
                                        ' value "true". Nothing checks how many rows are marked
                                        ' primary.
                                        If StrategiesRow("PrimaryStrategyFlag") = 0 Then
                                            w.WriteElementString("PrimaryStrategyFlag", "false")
                                        Else
                                            w.WriteElementString("PrimaryStrategyFlag", "true")
                                        End If
                                        ' The multi-strategy row (MULT_HFND) carries no NAV rate,
                                        ' while every other hedge-fund strategy does. Private
                                        ' equity and real estate treat MULT_PEQF and MULT_REST the
                                        ' same way. Fund-of-funds and other strategies always
                                        ' write the rate.
                                        If StrategiesRow("StrategyType").ToString.Trim <> "MULT_HFND" Then w.WriteElementString("StrategyNAVRate", StrategiesRow("StrategyNAVRate").ToString.Replace(",", "."))
                                        ' The free-text description is added only when filled,
                                        ' after the rate.
                                        If Not IsDBNull(StrategiesRow("StrategyTypeOtherDescription")) Then If StrategiesRow("StrategyTypeOtherDescription").ToString.Trim <> "" Then w.WriteElementString("StrategyTypeOtherDescription", StrategiesRow("StrategyTypeOtherDescription").ToString.Trim)
                                        w.WriteEndElement()
                                    Next
                                    w.WriteEndElement()
                                End If
                            End If

                            ' PE Fund Investment Strategies
                            If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                Dim strStrategies As String
                                ' Same query shape as the hedge-fund block, restricted to category
                                ' P.
                                strStrategies = "SELECT * FROM AIFInvestmentStrategies WHERE AIFCode=? AND InvestmentStrategiesCategory='P' ORDER BY AIFRecordNumber"
                                Dim StrategiesTable As New DataTable

                                Dim StrategiesCommand As New OleDb.OleDbCommand(strStrategies, objConn)
                                StrategiesCommand.CommandType = CommandType.Text
                                StrategiesCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                Dim StrategiesAdapter As New OleDb.OleDbDataAdapter(StrategiesCommand)
                                StrategiesAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                StrategiesAdapter.Fill(StrategiesTable)
                                StrategiesCommand = Nothing

                                If StrategiesTable.Rows.Count > 0 Then
                                    w.WriteStartElement("PrivateEquityFundInvestmentStrategies")
                                    For Each StrategiesRow As DataRow In StrategiesTable.Rows
                                        w.WriteStartElement("PrivateEquityFundInvestmentStrategy")
                                        w.WriteElementString("PrivateEquityFundStrategyType", StrategiesRow("StrategyType").ToString.Trim)
                                        If StrategiesRow("PrimaryStrategyFlag") = 0 Then
                                            w.WriteElementString("PrimaryStrategyFlag", "false")
                                        Else
                                            w.WriteElementString("PrimaryStrategyFlag", "true")
                                        End If
                                        ' Example: a MULT_PEQF row writes its type and flag but no
                                        ' StrategyNAVRate; any other private-equity type writes
                                        ' the rate with comma replacement.
                                        If StrategiesRow("StrategyType").ToString.Trim <> "MULT_PEQF" Then w.WriteElementString("StrategyNAVRate", StrategiesRow("StrategyNAVRate").ToString.Replace(",", "."))
                                        If Not IsDBNull(StrategiesRow("StrategyTypeOtherDescription")) Then If StrategiesRow("StrategyTypeOtherDescription").ToString.Trim <> "" Then w.WriteElementString("StrategyTypeOtherDescription", StrategiesRow("StrategyTypeOtherDescription").ToString.Trim)
                                        w.WriteEndElement()
                                    Next
                                    w.WriteEndElement()
                                End If
                            End If

                            ' RE Fund Investment Strategies
                            If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                Dim strStrategies As String
                                ' Same query shape, restricted to category R.
                                strStrategies = "SELECT * FROM AIFInvestmentStrategies WHERE AIFCode=? AND InvestmentStrategiesCategory='R' ORDER BY AIFRecordNumber"
                                Dim StrategiesTable As New DataTable

                                Dim StrategiesCommand As New OleDb.OleDbCommand(strStrategies, objConn)
                                StrategiesCommand.CommandType = CommandType.Text
                                StrategiesCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                Dim StrategiesAdapter As New OleDb.OleDbDataAdapter(StrategiesCommand)
                                StrategiesAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                StrategiesAdapter.Fill(StrategiesTable)
                                StrategiesCommand = Nothing

                                If StrategiesTable.Rows.Count > 0 Then
                                    w.WriteStartElement("RealEstateFundInvestmentStrategies")
                                    For Each StrategiesRow As DataRow In StrategiesTable.Rows
                                        w.WriteStartElement("RealEstateFundStrategy")
                                        w.WriteElementString("RealEstateFundStrategyType", StrategiesRow("StrategyType").ToString.Trim)
                                        If StrategiesRow("PrimaryStrategyFlag") = 0 Then
                                            w.WriteElementString("PrimaryStrategyFlag", "false")
                                        Else
                                            w.WriteElementString("PrimaryStrategyFlag", "true")
                                        End If
                                        ' Example: a MULT_REST row writes no StrategyNAVRate;
                                        ' every other real-estate type does.
                                        If StrategiesRow("StrategyType").ToString.Trim <> "MULT_REST" Then w.WriteElementString("StrategyNAVRate", StrategiesRow("StrategyNAVRate").ToString.Replace(",", "."))
                                        If Not IsDBNull(StrategiesRow("StrategyTypeOtherDescription")) Then If StrategiesRow("StrategyTypeOtherDescription").ToString.Trim <> "" Then w.WriteElementString("StrategyTypeOtherDescription", StrategiesRow("StrategyTypeOtherDescription").ToString.Trim)
                                        w.WriteEndElement()
                                    Next
                                    w.WriteEndElement()
                                End If
                            End If

                            ' Fo Fs Investment Strategies
                            If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                Dim strStrategies As String
                                ' Same query shape, restricted to category F.
                                strStrategies = "SELECT * FROM AIFInvestmentStrategies WHERE AIFCode=? AND InvestmentStrategiesCategory='F' ORDER BY AIFRecordNumber"
                                Dim StrategiesTable As New DataTable

                                Dim StrategiesCommand As New OleDb.OleDbCommand(strStrategies, objConn)
                                StrategiesCommand.CommandType = CommandType.Text
                                StrategiesCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                Dim StrategiesAdapter As New OleDb.OleDbDataAdapter(StrategiesCommand)
                                StrategiesAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                StrategiesAdapter.Fill(StrategiesTable)
                                StrategiesCommand = Nothing

                                If StrategiesTable.Rows.Count > 0 Then
                                    w.WriteStartElement("FundOfFundsInvestmentStrategies")
                                    For Each StrategiesRow As DataRow In StrategiesTable.Rows
                                        w.WriteStartElement("FundOfFundsStrategy")
                                        w.WriteElementString("FundOfFundsStrategyType", StrategiesRow("StrategyType").ToString.Trim)
                                        If StrategiesRow("PrimaryStrategyFlag") = 0 Then
                                            w.WriteElementString("PrimaryStrategyFlag", "false")
                                        Else
                                            w.WriteElementString("PrimaryStrategyFlag", "true")
                                        End If
                                        ' Fund-of-funds rows always write StrategyNAVRate; there
                                        ' is no multi-strategy exception in this category.
                                        w.WriteElementString("StrategyNAVRate", StrategiesRow("StrategyNAVRate").ToString.Replace(",", "."))
                                        If Not IsDBNull(StrategiesRow("StrategyTypeOtherDescription")) Then If StrategiesRow("StrategyTypeOtherDescription").ToString.Trim <> "" Then w.WriteElementString("StrategyTypeOtherDescription", StrategiesRow("StrategyTypeOtherDescription").ToString.Trim)
                                        w.WriteEndElement()
                                    Next
                                    w.WriteEndElement()
                                End If
                            End If

                            ' Other Investment Strategies
                            If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                Dim strStrategies As String
                                ' Same query shape, restricted to category O.
                                strStrategies = "SELECT * FROM AIFInvestmentStrategies WHERE AIFCode=? AND InvestmentStrategiesCategory='O' ORDER BY AIFRecordNumber"
                                Dim StrategiesTable As New DataTable

                                Dim StrategiesCommand As New OleDb.OleDbCommand(strStrategies, objConn)
                                StrategiesCommand.CommandType = CommandType.Text
                                StrategiesCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                Dim StrategiesAdapter As New OleDb.OleDbDataAdapter(StrategiesCommand)
                                StrategiesAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                StrategiesAdapter.Fill(StrategiesTable)
                                StrategiesCommand = Nothing

                                If StrategiesTable.Rows.Count > 0 Then
                                    w.WriteStartElement("OtherFundInvestmentStrategies")
                                    For Each StrategiesRow As DataRow In StrategiesTable.Rows
                                        w.WriteStartElement("OtherFundStrategy")
                                        w.WriteElementString("OtherFundStrategyType", StrategiesRow("StrategyType").ToString.Trim)
                                        If StrategiesRow("PrimaryStrategyFlag") = 0 Then
                                            w.WriteElementString("PrimaryStrategyFlag", "false")
                                        Else
                                            w.WriteElementString("PrimaryStrategyFlag", "true")
                                        End If
                                        ' Other-strategy rows always write StrategyNAVRate, like
                                        ' fund-of-funds rows.
                                        w.WriteElementString("StrategyNAVRate", StrategiesRow("StrategyNAVRate").ToString.Replace(",", "."))
                                        If Not IsDBNull(StrategiesRow("StrategyTypeOtherDescription")) Then If StrategiesRow("StrategyTypeOtherDescription").ToString.Trim <> "" Then w.WriteElementString("StrategyTypeOtherDescription", StrategiesRow("StrategyTypeOtherDescription").ToString.Trim)
                                        w.WriteEndElement()
                                    Next
                                    w.WriteEndElement()
                                End If
                            End If

                            ' A numeric field tested with ">= 0" treats a negative stored value as
                            ' "not provided" and leaves the element out. Zero is a real value and
                            ' is written. Example: HFTTransactionNumber 0 writes 0, while -1
                            ' writes nothing. Every ">= 0" test in this method follows the same
                            ' rule.
                            If DataRow("HFTTransactionNumber") >= 0 Then w.WriteElementString("HFTTransactionNumber", DataRow("HFTTransactionNumber"))
                            ' The buy-sell market value follows the same ">= 0" rule as the
                            ' transaction number and is written as stored.
                            If DataRow("HFTBuySellMarketValue") >= 0 Then w.WriteElementString("HFTBuySellMarketValue", DataRow("HFTBuySellMarketValue"))

                            ' Closes AIFDescription.
                            w.WriteEndElement()

                            ' Main Instruments traded
                            If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                Dim strMainInstruments As String
                                ' Main instruments come from the query in Ranking order. The
                                ' ordering check below depends on that order.
                                strMainInstruments = "SELECT * FROM AIFMainInstrumentsTraded WHERE AIFCode=? ORDER BY Ranking"
                                Dim MainInstrumentsTable As New DataTable

                                Dim MainInstrumentsCommand As New OleDb.OleDbCommand(strMainInstruments, objConn)
                                MainInstrumentsCommand.CommandType = CommandType.Text
                                MainInstrumentsCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                Dim MainInstrumentsAdapter As New OleDb.OleDbDataAdapter(MainInstrumentsCommand)
                                MainInstrumentsAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                MainInstrumentsAdapter.Fill(MainInstrumentsTable)
                                MainInstrumentsCommand = Nothing

                                If MainInstrumentsTable.Rows.Count > 0 Then

                                    w.WriteStartElement("MainInstrumentsTraded")
                                    ' MarketValue and SubAssetType are declared once for the whole
                                    ' list, starting at 0 and empty. The first real row at Ranking
                                    ' 1 skips the check and sets MarketValue. A first real row
                                    ' ranked above 1 is compared with 0 and passes only if its
                                    ' PositionValue is 0 or less.
                                    Dim InstrumentRow As DataRow, MarketValue As Double = 0, SubAssetType As String = ""

                                    For Each InstrumentRow In MainInstrumentsTable.Rows
                                        w.WriteStartElement("MainInstrumentTraded")
                                        ' Ranking is written for every row, filler or real.
                                        w.WriteElementString("Ranking", InstrumentRow("Ranking"))

                                        ' SubAssetType is written for every row, before the filler
                                        ' test decides what else follows.
                                        w.WriteElementString("SubAssetType", InstrumentRow("SubAssetType").ToString.Trim)

                                        ' Only real rows write instrument details and take part in
                                        ' the ordering rule.
                                        If InstrumentRow("SubAssetType").ToString.Trim <> "NTA_NTA_NOTA" Then
                                            ' Ranking rule for main instruments. Rows come in
                                            ' Ranking order, and from Ranking 2 on a real
                                            ' instrument may not have a larger PositionValue than
                                            ' the previous real instrument. It also may not follow
                                            ' an NTA_NTA_NOTA row. MarketValue changes only on
                                            ' real rows and SubAssetType only on filler rows, so a
                                            ' filler row does not reset the comparison. Equal
                                            ' values pass because the test is strictly greater.
                                            ' Example: 500, 300, 300 passes; 300 then 500 fails;
                                            ' 500, NTA_NTA_NOTA, 100 fails because a real row
                                            ' follows the filler.
                                            If InstrumentRow("Ranking") > 1 AndAlso (SubAssetType = "NTA_NTA_NOTA" Or InstrumentRow("PositionValue") > MarketValue) Then
                                                MsgBox(DataRow("AIFcode") & ": Main instruments traded are not in the correct order (64-67).", MsgBoxStyle.Critical)
                                                Throw New ApplicationException("ValidationErrorUser")
                                            End If
                                            ' Code type and name are written trimmed for every
                                            ' real row, even when blank.
                                            w.WriteElementString("InstrumentCodeType", InstrumentRow("InstrumentCodeType").ToString.Trim)
                                            w.WriteElementString("InstrumentName", InstrumentRow("InstrumentName").ToString.Trim)
                                            ' Only the ISIN and AII code types carry an
                                            ' identification block. Any other code type writes
                                            ' just the type and the name.
                                            If InstrumentRow("InstrumentCodeType").ToString.Trim = "ISIN" Then
                                                ' The ISIN code type writes one identification
                                                ' element holding the trimmed ISIN.
                                                w.WriteElementString("ISINInstrumentIdentification", InstrumentRow("ISINInstrumentIdentification").ToString.Trim)
                                            ElseIf InstrumentRow("InstrumentCodeType").ToString.Trim = "AII" Then
                                                ' The AII code type writes a nested block of six
                                                ' parts. The expiry date uses the yyyy-MM-dd pattern
                                                ' and the strike price the comma-to-dot replacement.
                                                w.WriteStartElement("AIIInstrumentIdentification")
                                                w.WriteElementString("AIIExchangeCode", InstrumentRow("AIIExchangeCode").ToString.Trim)
                                                w.WriteElementString("AIIProductCode", InstrumentRow("AIIProductCode").ToString.Trim)
                                                w.WriteElementString("AIIDerivativeType", InstrumentRow("AIIDerivativeType").ToString.Trim)
                                                w.WriteElementString("AIIPutCallIdentifier", InstrumentRow("AIIPutCallIdentifier").ToString.Trim)
                                                w.WriteElementString("AIIExpiryDate", Format(InstrumentRow("AIIExpiryDate"), "yyyy-MM-dd"))
                                                w.WriteElementString("AIIStrikePrice", InstrumentRow("AIIStrikePrice").ToString.Replace(",", "."))
                                                w.WriteEndElement()
                                            End If
                                            ' PositionValue is written as stored, without comma
                                            ' replacement.
                                            w.WriteElementString("PositionValue", InstrumentRow("PositionValue"))
                                            ' MarketValue is updated only here, after the check,
                                            ' so each real row is compared with the previous real
                                            ' row.
                                            MarketValue = InstrumentRow("PositionValue")
                                            ' PositionType is written trimmed; the test below
                                            ' compares that trimmed value with "S".
                                            w.WriteElementString("PositionType", InstrumentRow("PositionType").ToString.Trim)
                                            ' The hedging rate applies to short positions ("S")
                                            ' only.
                                            If InstrumentRow("PositionType").ToString.Trim = "S" Then w.WriteElementString("ShortPositionHedgingRate", InstrumentRow("ShortPositionHedgingRate").ToString.Replace(",", "."))
                                        Else
                                            ' A NTA_NTA_NOTA row writes only Ranking and
                                            ' SubAssetType. From here on, any later real
                                            ' instrument is rejected as out of order.
                                            SubAssetType = "NTA_NTA_NOTA"
                                        End If
                                        ' Closes this MainInstrumentTraded, for filler and real
                                        ' rows alike.
                                        w.WriteEndElement()
                                    Next

                                    w.WriteEndElement()
                                End If
                            End If

                            ' NAV Geographical Focus
                            w.WriteStartElement("NAVGeographicalFocus")
                            ' The NAV geographical focus is always written with all eight regions
                            ' and no sign test. Each rate gets the comma-to-dot replacement.
                            w.WriteElementString("AfricaNAVRate", DataRow("AfricaNAVRate").ToString.Replace(",", "."))
                            w.WriteElementString("AsiaPacificNAVRate", DataRow("AsiaPacificNAVRate").ToString.Replace(",", "."))
                            w.WriteElementString("EuropeNAVRate", DataRow("EuropeNAVRate").ToString.Replace(",", "."))
                            w.WriteElementString("EEANAVRate", DataRow("EEANAVRate").ToString.Replace(",", "."))
                            w.WriteElementString("MiddleEastNAVRate", DataRow("MiddleEastNAVRate").ToString.Replace(",", "."))
                            w.WriteElementString("NorthAmericaNAVRate", DataRow("NorthAmericaNAVRate").ToString.Replace(",", "."))
                            w.WriteElementString("SouthAmericaNAVRate", DataRow("SouthAmericaNAVRate").ToString.Replace(",", "."))
                            w.WriteElementString("SupraNationalNAVRate", DataRow("SupraNationalNAVRate").ToString.Replace(",", "."))
                            ' Closes NAVGeographicalFocus.
                            w.WriteEndElement()

                            ' AUM Geographical Focus
                            If DataRow("AfricaAUMRate") >= 0 Then
                                ' Only the Africa rate decides whether the AUM block is written.
                                ' When it is 0 or more, all eight AUM rates are written as stored,
                                ' negative ones included. Example: Africa at -1 leaves the whole
                                ' block out, whatever the other regions hold.
                                w.WriteStartElement("AUMGeographicalFocus")
                                w.WriteElementString("AfricaAUMRate", DataRow("AfricaAUMRate").ToString.Replace(",", "."))
                                w.WriteElementString("AsiaPacificAUMRate", DataRow("AsiaPacificAUMRate").ToString.Replace(",", "."))
                                w.WriteElementString("EuropeAUMRate", DataRow("EuropeAUMRate").ToString.Replace(",", "."))
                                w.WriteElementString("EEAAUMRate", DataRow("EEAAUMRate").ToString.Replace(",", "."))
                                w.WriteElementString("MiddleEastAUMRate", DataRow("MiddleEastAUMRate").ToString.Replace(",", "."))
                                w.WriteElementString("NorthAmericaAUMRate", DataRow("NorthAmericaAUMRate").ToString.Replace(",", "."))
                                w.WriteElementString("SouthAmericaAUMRate", DataRow("SouthAmericaAUMRate").ToString.Replace(",", "."))
                                w.WriteElementString("SupraNationalAUMRate", DataRow("SupraNationalAUMRate").ToString.Replace(",", "."))
                                ' Closes AUMGeographicalFocus.
                                w.WriteEndElement()
                            End If

                            ' Principal Exposures
                            If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                Dim strExposures As String
                                ' Principal exposures are read in Ranking order, which the
                                ' ordering check relies on.
                                strExposures = "SELECT * FROM AIFPrincipalExposures WHERE AIFCode=? ORDER BY Ranking"
                                Dim ExposuresTable As New DataTable

                                Dim ExposuresCommand As New OleDb.OleDbCommand(strExposures, objConn)
                                ExposuresCommand.CommandType = CommandType.Text
                                ExposuresCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                Dim ExposuresAdapter As New OleDb.OleDbDataAdapter(ExposuresCommand)
                                ExposuresAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                ExposuresAdapter.Fill(ExposuresTable)
                                ExposuresCommand = Nothing

                                If ExposuresTable.Rows.Count > 0 Then

                                    w.WriteStartElement("PrincipalExposures")
                                    ' MarketValue and AssetMacro play the same roles as in the
                                    ' main instruments. They are separate variables, scoped to
                                    ' this list and reset for each fund.
                                    Dim ExposuresRow As DataRow, MarketValue As Double = 0, AssetMacro As String = ""

                                    For Each ExposuresRow In ExposuresTable.Rows
                                        w.WriteStartElement("PrincipalExposure")
                                        ' Ranking is written for every exposure row, NTA or real.
                                        w.WriteElementString("Ranking", ExposuresRow("Ranking"))

                                        w.WriteElementString("AssetMacroType", ExposuresRow("AssetMacroType").ToString.Trim)

                                        ' Principal exposures follow the same ranking rule as the
                                        ' main instruments, using AggregatedValueAmount as the
                                        ' value and macro type NTA as the filler. Amounts may not
                                        ' grow from one real row to the next, and no real row may
                                        ' follow an NTA row. An NTA row writes only Ranking and
                                        ' AssetMacroType.
                                        If ExposuresRow("AssetMacroType").ToString.Trim <> "NTA" Then
                                            ' Example: amounts 900, 700, then 800 fail at the
                                            ' third row. 900, an NTA row, then 100 also fails,
                                            ' because AssetMacro is already NTA.
                                            If ExposuresRow("Ranking") > 1 AndAlso (AssetMacro = "NTA" Or ExposuresRow("AggregatedValueAmount") > MarketValue) Then
                                                MsgBox(DataRow("AIFcode") & ": Principal Exposures are not in the correct order (94-102).", MsgBoxStyle.Critical)
                                                Throw New ApplicationException("ValidationErrorUser")
                                            End If

                                            ' Real rows write SubAssetType only after passing the
                                            ' ordering check.
                                            w.WriteElementString("SubAssetType", ExposuresRow("SubAssetType").ToString.Trim)
                                            If ExposuresRow("SubAssetType").ToString.Trim <> "NTA_NTA_NOTA" Then
                                                ' Only amounts above zero are collected. A
                                                ' zero-amount exposure is written but does not have
                                                ' to appear among the individual exposures.
                                                If ExposuresRow("AggregatedValueAmount") > 0 Then
                                                    ' strSubAssets collects, with no separators, the
                                                    ' sub-asset code of every real principal exposure
                                                    ' whose amount is above zero. NTA_NTA_NOTA and zero
                                                    ' or negative amounts are left out, and the string
                                                    ' starts empty for each fund. The Individual
                                                    ' Exposure section later strips every code it
                                                    ' reports, so anything left over names a principal
                                                    ' exposure that was not reported there. Example:
                                                    ' exposures DER_FEX_INVT and DER_IRD_INTR give
                                                    ' "DER_FEX_INVTDER_IRD_INTR"; if only DER_FEX_INVT
                                                    ' is listed under asset type exposures,
                                                    ' "DER_IRD_INTR" remains.
                                                    strSubAssets = strSubAssets & ExposuresRow("SubAssetType").ToString.Trim
                                                End If
                                            End If
                                            w.WriteElementString("PositionType", ExposuresRow("PositionType").ToString.Trim)
                                            ' The amount is written as stored, without comma
                                            ' replacement.
                                            w.WriteElementString("AggregatedValueAmount", ExposuresRow("AggregatedValueAmount"))
                                            ' Remembered after writing, so the next real row is
                                            ' compared with this amount.
                                            MarketValue = ExposuresRow("AggregatedValueAmount")
                                            ' The rate gets the comma-to-dot replacement; the
                                            ' amount written above does not.
                                            w.WriteElementString("AggregatedValueRate", ExposuresRow("AggregatedValueRate").ToString.Replace(",", "."))
                                            ' Counterparty identification needs a non-null,
                                            ' non-blank name. Unlike portfolio concentrations,
                                            ' there is no market-type condition here.
                                            If Not IsDBNull(ExposuresRow("CounterpartyEntityName")) Then
                                                If ExposuresRow("CounterpartyEntityName").ToString.Trim <> "" Then
                                                    w.WriteStartElement("CounterpartyIdentification")
                                                    w.WriteElementString("EntityName", ExposuresRow("CounterpartyEntityName").ToString.Trim)
                                                    If Not IsDBNull(ExposuresRow("EntityIdentificationBIC")) Then If ExposuresRow("EntityIdentificationBIC").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationBIC", ExposuresRow("EntityIdentificationBIC").ToString.Trim)
                                                    If Not IsDBNull(ExposuresRow("EntityIdentificationLEI")) Then If ExposuresRow("EntityIdentificationLEI").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationLEI", ExposuresRow("EntityIdentificationLEI").ToString.Trim)
                                                    w.WriteEndElement()
                                                End If
                                            End If
                                        Else
                                            ' Marks that an NTA row has been seen. It is never
                                            ' cleared within this fund's list.
                                            AssetMacro = "NTA"
                                        End If
                                        ' Closes this PrincipalExposure.
                                        w.WriteEndElement()
                                    Next

                                    w.WriteEndElement()
                                End If
                            End If

                            ' Most Important Portfolio Concentration
                            w.WriteStartElement("MostImportantConcentration")
                            ' MostImportantConcentration is always written, even with no
                            ' concentration rows. It also holds TypicalPositionSize, the principal
                            ' markets and the investor concentration, and is closed after
                            ' InvestorConcentration.
                            If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                Dim strConcentration As String
                                ' Portfolio concentrations are read in Ranking order.
                                strConcentration = "SELECT * FROM AIFPortfolioConcentrations WHERE AIFCode=? ORDER BY Ranking"
                                Dim ConcentrationTable As New DataTable

                                Dim ConcentrationCommand As New OleDb.OleDbCommand(strConcentration, objConn)
                                ConcentrationCommand.CommandType = CommandType.Text
                                ConcentrationCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                Dim ConcentrationAdapter As New OleDb.OleDbDataAdapter(ConcentrationCommand)
                                ConcentrationAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                ConcentrationAdapter.Fill(ConcentrationTable)
                                ConcentrationCommand = Nothing

                                If ConcentrationTable.Rows.Count > 0 Then

                                    w.WriteStartElement("PortfolioConcentrations")
                                    ' These MarketValue and AssetType variables belong to this
                                    ' block only and start at 0 and empty for each fund.
                                    Dim ConcentrationRow As DataRow, MarketValue As Double = 0, AssetType As String = ""

                                    For Each ConcentrationRow In ConcentrationTable.Rows
                                        w.WriteStartElement("PortfolioConcentration")
                                        w.WriteElementString("Ranking", ConcentrationRow("Ranking"))
                                        ' AssetType is written for every row, before the filler
                                        ' test.
                                        w.WriteElementString("AssetType", ConcentrationRow("AssetType").ToString.Trim)

                                        If ConcentrationRow("AssetType").ToString.Trim <> "NTA_NTA" Then
                                            ' Portfolio concentrations use the same ranking rule,
                                            ' with NTA_NTA as the filler and AggregatedValueAmount
                                            ' as the value.
                                            If ConcentrationRow("Ranking") > 1 AndAlso (AssetType = "NTA_NTA" Or ConcentrationRow("AggregatedValueAmount") > MarketValue) Then
                                                MsgBox(DataRow("AIFcode") & ": Portfolio Concentrations are not in the correct order (103-112).", MsgBoxStyle.Critical)
                                                Throw New ApplicationException("ValidationErrorUser")
                                            End If
                                            ' PositionType is written trimmed for each real
                                            ' concentration.
                                            w.WriteElementString("PositionType", ConcentrationRow("PositionType").ToString.Trim)
                                            ' MarketIdentification is always written for a real
                                            ' concentration row, with MarketCodeType holding the
                                            ' stored market type.
                                            w.WriteStartElement("MarketIdentification")
                                            w.WriteElementString("MarketCodeType", ConcentrationRow("MarketType").ToString.Trim)
                                            ' MarketCode accompanies only the MIC code type.
                                            If ConcentrationRow("MarketType").ToString.Trim = "MIC" Then
                                                ' Example: type MIC writes its MarketCode; OTC or
                                                ' any other type writes the type alone.
                                                w.WriteElementString("MarketCode", ConcentrationRow("MarketCode").ToString.Trim)
                                            End If
                                            w.WriteEndElement()
                                            ' The amount is written as stored and, on the next
                                            ' line, kept for the following row's check.
                                            w.WriteElementString("AggregatedValueAmount", ConcentrationRow("AggregatedValueAmount"))
                                            MarketValue = ConcentrationRow("AggregatedValueAmount")
                                            w.WriteElementString("AggregatedValueRate", ConcentrationRow("AggregatedValueRate").ToString.Replace(",", "."))
                                            If Not IsDBNull(ConcentrationRow("CounterpartyEntityName")) Then
                                                ' A counterparty is written only for the OTC market
                                                ' type and only with a non-blank counterparty name.
                                                If ConcentrationRow("CounterpartyEntityName").ToString.Trim <> "" AndAlso ConcentrationRow("MarketType").ToString.Trim = "OTC" Then
                                                    ' Example: an OTC concentration with a counterparty
                                                    ' name writes this block, while a MIC concentration
                                                    ' with a name does not.
                                                    w.WriteStartElement("CounterpartyIdentification")
                                                    w.WriteElementString("EntityName", ConcentrationRow("CounterpartyEntityName").ToString.Trim)
                                                    If Not IsDBNull(ConcentrationRow("EntityIdentificationBIC")) Then If ConcentrationRow("EntityIdentificationBIC").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationBIC", ConcentrationRow("EntityIdentificationBIC").ToString.Trim)
                                                    If Not IsDBNull(ConcentrationRow("EntityIdentificationLEI")) Then If ConcentrationRow("EntityIdentificationLEI").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationLEI", ConcentrationRow("EntityIdentificationLEI").ToString.Trim)
                                                    w.WriteEndElement()
                                                End If
                                            End If
                                        Else
                                            ' Once NTA_NTA has been seen, any later real row fails
                                            ' the order check.
                                            AssetType = "NTA_NTA"
                                        End If
                                        ' Closes this PortfolioConcentration.
                                        w.WriteEndElement()
                                    Next

                                    w.WriteEndElement()
                                End If
                            End If

                            ' TypicalPositionSize is written only for PEQF funds. It lands inside
                            ' MostImportantConcentration, between the concentrations and the
                            ' principal markets.
                            If strType = "PEQF" Then w.WriteElementString("TypicalPositionSize", DataRow("TypicalPositionSize").ToString.Trim)

                            ' Principal Markets
                            If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                Dim strMarket As String

                                ' Principal markets are read in Ranking order.
                                strMarket = "SELECT * FROM AIFPrincipalMarket WHERE AIFCode=? ORDER BY Ranking"
                                Dim MarketTable As New DataTable

                                Dim MarketCommand As New OleDb.OleDbCommand(strMarket, objConn)
                                MarketCommand.CommandType = CommandType.Text
                                MarketCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                Dim MarketAdapter As New OleDb.OleDbDataAdapter(MarketCommand)
                                MarketAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                MarketAdapter.Fill(MarketTable)
                                MarketCommand = Nothing

                                If MarketTable.Rows.Count > 0 Then

                                    w.WriteStartElement("AIFPrincipalMarkets")
                                    ' MarketValue and MarketType are separate from the
                                    ' concentration variables with similar roles, each scoped to
                                    ' its own block.
                                    Dim MarketRow As DataRow, MarketValue As Double = 0, MarketType As String = ""

                                    For Each MarketRow In MarketTable.Rows
                                        w.WriteStartElement("AIFPrincipalMarket")
                                        ' Ranking is written for every market row, including NOT
                                        ' rows.
                                        w.WriteElementString("Ranking", MarketRow("Ranking"))
                                        w.WriteStartElement("MarketIdentification")
                                        w.WriteElementString("MarketCodeType", MarketRow("MarketType").ToString.Trim)
                                        ' MarketCode is written only for the MIC type, as for
                                        ' portfolio concentrations.
                                        If MarketRow("MarketType").ToString.Trim = "MIC" Then
                                            w.WriteElementString("MarketCode", MarketRow("MarketCode").ToString.Trim)
                                        End If
                                        w.WriteEndElement()
                                        ' Every market row writes its MarketIdentification. Only
                                        ' rows whose type is not NOT carry an amount and take part
                                        ' in the ordering rule: amounts may not grow, and no real
                                        ' market may follow a NOT row.
                                        If MarketRow("MarketType").ToString.Trim <> "NOT" Then
                                            ' Example: amounts 500, 400, then a NOT row, then 300
                                            ' fail at the last row, because MarketType is already
                                            ' NOT.
                                            If MarketRow("Ranking") > 1 AndAlso (MarketType = "NOT" Or MarketRow("AggregatedValueAmount") > MarketValue) Then
                                                MsgBox(DataRow("AIFcode") & ": Principal Markets are not in the correct order (114-117).", MsgBoxStyle.Critical)
                                                Throw New ApplicationException("ValidationErrorUser")
                                            End If
                                            ' The amount is written as stored and then remembered
                                            ' for the next real market.
                                            w.WriteElementString("AggregatedValueAmount", MarketRow("AggregatedValueAmount"))
                                            MarketValue = MarketRow("AggregatedValueAmount")
                                        Else
                                            ' From here on, a later real market in this fund fails
                                            ' the order check.
                                            MarketType = "NOT"
                                        End If
                                        ' Closes this AIFPrincipalMarket.
                                        w.WriteEndElement()
                                    Next

                                    w.WriteEndElement()
                                End If
                            End If

                            ' Investor Concentration
                            w.WriteStartElement("InvestorConcentration")
                            ' The three investor concentration rates are always written with comma
                            ' replacement and no sign test.
                            w.WriteElementString("MainBeneficialOwnersRate", DataRow("MainBeneficialOwnersRate").ToString.Replace(",", "."))
                            w.WriteElementString("ProfessionalInvestorConcentrationRate", DataRow("ProfessionalInvestorConcentrationRate").ToString.Replace(",", "."))
                            w.WriteElementString("RetailInvestorConcentrationRate", DataRow("RetailInvestorConcentrationRate").ToString.Replace(",", "."))
                            ' Closes InvestorConcentration, the last child of
                            ' MostImportantConcentration.
                            w.WriteEndElement()

                            ' Closes MostImportantConcentration; the next call closes
                            ' AIFPrincipalInfo.
                            w.WriteEndElement()
                            w.WriteEndElement()

                            ' Individual information is written only for content types 2 and 4.
                            If intContent = 2 Or intContent = 4 Then
                                ' AIF Individual Information
                                w.WriteStartElement("AIFIndividualInfo")

                                ' Individual Exposure
                                w.WriteStartElement("IndividualExposure")
                                ' This guard covers three things together: the asset type
                                ' exposures, their required-rows check and the trading coverage
                                ' check.
                                If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                    Dim strExposures As String
                                    ' Asset type exposures are read in AIFRecordNumber order; no
                                    ' ranking rule applies to them.
                                    strExposures = "SELECT * FROM AIFAssetTypeExposures WHERE AIFCode=? ORDER BY AIFRecordNumber"
                                    Dim ExposuresTable As New DataTable

                                    Dim ExposuresCommand As New OleDb.OleDbCommand(strExposures, objConn)
                                    ExposuresCommand.CommandType = CommandType.Text
                                    ExposuresCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                    Dim ExposuresAdapter As New OleDb.OleDbDataAdapter(ExposuresCommand)
                                    ExposuresAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    ExposuresAdapter.Fill(ExposuresTable)
                                    ExposuresCommand = Nothing

                                    If ExposuresTable.Rows.Count > 0 Then

                                        w.WriteStartElement("AssetTypeExposures")
                                        ' strReturn is reused for each row and holds that row's
                                        ' trimmed sub-asset code.
                                        Dim ExposuresRow As DataRow, strReturn As String = ""
                                        For Each ExposuresRow In ExposuresTable.Rows
                                            w.WriteStartElement("AssetTypeExposure")
                                            ' The trimmed code is both removed from strSubAssets
                                            ' and written below, so the two always use the same
                                            ' text.
                                            strReturn = ExposuresRow("SubAssetType").ToString.Trim
                                            ' Replace removes every occurrence, so one asset type
                                            ' exposure row clears a sub-asset code even when
                                            ' several principal exposures used it. Example:
                                            ' "DER_FEX_INVTDER_FEX_INVT" becomes empty after a
                                            ' single DER_FEX_INVT row.
                                            strSubAssets = strSubAssets.Replace(strReturn, "")
                                            w.WriteElementString("SubAssetType", strReturn)
                                            ' These three sub-asset types report a single gross
                                            ' value; all others report long and short values.
                                            If strReturn = "DER_FEX_INVT" Or strReturn = "DER_FEX_HEDG" Or strReturn = "DER_IRD_INTR" Then
                                                ' Example: DER_FEX_HEDG writes GrossValue only; any
                                                ' code outside the three writes LongValue and
                                                ' ShortValue.
                                                w.WriteElementString("GrossValue", ExposuresRow("GrossValue"))
                                            Else
                                                ' Long and short values are written as stored,
                                                ' without comma replacement.
                                                w.WriteElementString("LongValue", ExposuresRow("LongValue"))
                                                w.WriteElementString("ShortValue", ExposuresRow("ShortValue"))
                                            End If
                                            w.WriteEndElement()
                                        Next
                                        ' Closes AssetTypeExposures.
                                        w.WriteEndElement()
                                    Else
                                        ' Once the fund code is non-blank, at least one asset type
                                        ' exposure row is required.
                                        MsgBox(DataRow("AIFcode") & ": Asset Type Exposures is not completed (121-124).", MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If

                                    ' blnTrading was set from the fund's reporting code at the top
                                    ' of this pass.
                                    If blnTrading = True Then
                                        ' The coverage check runs only for trading reporting
                                        ' codes, and only after all asset type exposure rows have
                                        ' stripped their codes. Any text still left in
                                        ' strSubAssets fails the export. The check sits inside the
                                        ' fund-code guard, so a fund with a blank code never
                                        ' reaches it.
                                        If DataRow("AIFNoReportingFlag") = 0 AndAlso strSubAssets.Trim.Length > 0 Then
                                            ' Example: principal exposures DER_FEX_INVT and
                                            ' DER_IRD_INTR with only DER_FEX_INVT listed here
                                            ' leave "DER_IRD_INTR" behind and stop the export.
                                            MsgBox(DataRow("AIFcode") & ": All SubAssetTypes in 10 Principal Exposures should be reported in Individual Exposures.", MsgBoxStyle.Critical)
                                            Throw New ApplicationException("ValidationErrorUser")
                                        End If
                                    End If

                                End If

                                ' AssetType Turnovers
                                If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                    Dim strExposures As String
                                    ' Turnovers are read in AIFRecordNumber order.
                                    strExposures = "SELECT * FROM AIFAssetTypeTurnover WHERE AIFCode=? ORDER BY AIFRecordNumber"
                                    Dim ExposuresTable As New DataTable

                                    Dim ExposuresCommand As New OleDb.OleDbCommand(strExposures, objConn)
                                    ExposuresCommand.CommandType = CommandType.Text
                                    ExposuresCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                    Dim ExposuresAdapter As New OleDb.OleDbDataAdapter(ExposuresCommand)
                                    ExposuresAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    ExposuresAdapter.Fill(ExposuresTable)
                                    ExposuresCommand = Nothing

                                    If ExposuresTable.Rows.Count > 0 Then

                                        w.WriteStartElement("AssetTypeTurnovers")
                                        Dim ExposuresRow As DataRow
                                        For Each ExposuresRow In ExposuresTable.Rows
                                            w.WriteStartElement("AssetTypeTurnover")
                                            Dim strReturn As String
                                            ' The trimmed turnover code is written and compared
                                            ' against the eight derivative codes below.
                                            strReturn = ExposuresRow("TurnoverSubAssetType").ToString.Trim
                                            w.WriteElementString("TurnoverSubAssetType", strReturn)
                                            ' These eight derivative turnover types also report a
                                            ' notional value; every other type reports the market
                                            ' value only.
                                            If strReturn = "DER_EQD_EQD" Or strReturn = "DER_FID_FID" Or strReturn = "DER_CDS_CDS" Or strReturn = "DER_FEX_INV" Or _
                                                strReturn = "DER_FEX_HED" Or strReturn = "DER_IRD_IRD" Or strReturn = "DER_CTY_CTY" Or strReturn = "DER_OTH_OTH" Then
                                                ' Example: DER_CDS_CDS writes MarketValue and
                                                ' NotionalValue; a code outside the eight writes
                                                ' MarketValue alone.
                                                w.WriteElementString("MarketValue", ExposuresRow("MarketValue"))
                                                w.WriteElementString("NotionalValue", ExposuresRow("NotionalValue"))
                                            Else
                                                w.WriteElementString("MarketValue", ExposuresRow("MarketValue"))
                                            End If
                                            w.WriteEndElement()
                                        Next
                                        w.WriteEndElement()
                                    Else
                                        ' At least one turnover row is required once the fund code
                                        ' is non-blank.
                                        MsgBox(DataRow("AIFcode") & ": Asset Type Turnovers is not completed (125-127).", MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If
                                End If

                                ' Currency Exposures
                                If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                    Dim strCurrency As String
                                    ' Currency exposures are read in AIFRecordNumber order.
                                    strCurrency = "SELECT * FROM AIFCurrencyExposures WHERE AIFCode=? ORDER BY AIFRecordNumber"
                                    Dim CurrencyTable As New DataTable

                                    Dim CurrencyCommand As New OleDb.OleDbCommand(strCurrency, objConn)
                                    CurrencyCommand.CommandType = CommandType.Text
                                    CurrencyCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                    Dim CurrencyAdapter As New OleDb.OleDbDataAdapter(CurrencyCommand)
                                    CurrencyAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    CurrencyAdapter.Fill(CurrencyTable)
                                    CurrencyCommand = Nothing

                                    ' Currency exposures are optional: with no rows, no element is
                                    ' written.
                                    If CurrencyTable.Rows.Count > 0 Then

                                        w.WriteStartElement("CurrencyExposures")
                                        Dim CurrencyRow As DataRow
                                        For Each CurrencyRow In CurrencyTable.Rows
                                            w.WriteStartElement("CurrencyExposure")
                                            ' The currency is written trimmed; the long and short
                                            ' values that follow are written as stored.
                                            w.WriteElementString("ExposureCurrency", CurrencyRow("ExposureCurrency").ToString.Trim)
                                            w.WriteElementString("LongPositionValue", CurrencyRow("LongPositionValue"))
                                            w.WriteElementString("ShortPositionValue", CurrencyRow("ShortPositionValue"))
                                            w.WriteEndElement()
                                        Next
                                        w.WriteEndElement()
                                    End If
                                End If

                                ' Companies Dominant Influence
                                If DataRow("AIFcode").ToString.Trim.Length > 0 AndAlso strType = "PEQF" Then
                                    Dim strCompanies As String
                                    ' Dominant-influence rows are read only for PEQF funds, in
                                    ' AIFRecordNumber order.
                                    strCompanies = "SELECT * FROM AIFCompaniesDominantInfluence WHERE AIFCode=? ORDER BY AIFRecordNumber"
                                    Dim CompaniesTable As New DataTable

                                    Dim CompaniesCommand As New OleDb.OleDbCommand(strCompanies, objConn)
                                    CompaniesCommand.CommandType = CommandType.Text
                                    CompaniesCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                    Dim CompaniesAdapter As New OleDb.OleDbDataAdapter(CompaniesCommand)
                                    CompaniesAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    CompaniesAdapter.Fill(CompaniesTable)
                                    CompaniesCommand = Nothing

                                    If CompaniesTable.Rows.Count > 0 Then

                                        w.WriteStartElement("CompaniesDominantInfluence")
                                        Dim CompaniesRow As DataRow
                                        For Each CompaniesRow In CompaniesTable.Rows
                                            w.WriteStartElement("CompanyDominantInfluence")
                                            ' CompanyIdentification nests inside each
                                            ' CompanyDominantInfluence, with the name always
                                            ' present and BIC and LEI only when filled.
                                            w.WriteStartElement("CompanyIdentification")
                                            w.WriteElementString("EntityName", CompaniesRow("EntityName").ToString.Trim)
                                            If Not IsDBNull(CompaniesRow("EntityIdentificationBIC")) Then If CompaniesRow("EntityIdentificationBIC").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationBIC", CompaniesRow("EntityIdentificationBIC").ToString.Trim)
                                            If Not IsDBNull(CompaniesRow("EntityIdentificationLEI")) Then If CompaniesRow("EntityIdentificationLEI").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationLEI", CompaniesRow("EntityIdentificationLEI").ToString.Trim)
                                            w.WriteEndElement()
                                            ' The transaction type is written trimmed; the OTHR
                                            ' test below compares that trimmed value.
                                            w.WriteElementString("TransactionType", CompaniesRow("TransactionType").ToString.Trim)
                                            ' The description is required only for transaction
                                            ' type OTHR.
                                            If CompaniesRow("TransactionType").ToString.Trim = "OTHR" Then w.WriteElementString("OtherTransactionTypeDescription", CompaniesRow("OtherTransactionTypeDescription").ToString.Trim)
                                            ' The voting rights rate gets the comma-to-dot
                                            ' replacement.
                                            w.WriteElementString("VotingRightsRate", CompaniesRow("VotingRightsRate").ToString.Replace(",", "."))
                                            w.WriteEndElement()
                                        Next
                                        ' Closes CompaniesDominantInfluence.
                                        w.WriteEndElement()
                                    Else
                                        ' For PEQF funds at least one dominant-influence row is
                                        ' required. For other fund types the section is skipped
                                        ' without any check.
                                        MsgBox(DataRow("AIFcode") & ": Dominant Influence is not completed (131-136).", MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If
                                End If

                                ' Closes IndividualExposure.
                                w.WriteEndElement() ' Exposure

                                ' Risk Profile
                                w.WriteStartElement("RiskProfile")

                                ' Market Risk Profile
                                w.WriteStartElement("MarketRiskProfile")

                                ' -1 is the only value meaning "not available" and writes the
                                ' literal NA. Any other value, including other negative returns,
                                ' is written as a number with its decimal comma turned into a dot.
                                ' Example: -1 gives NA; a value that formats as -0,75 under a
                                ' comma-decimal culture gives -0.75.
                                If DataRow("AnnualInvestmentReturnRate") = -1 Then
                                    w.WriteElementString("AnnualInvestmentReturnRate", "NA")
                                Else
                                    ' Every value other than exactly -1 goes through here,
                                    ' including other negative values such as -2.
                                    w.WriteElementString("AnnualInvestmentReturnRate", DataRow("AnnualInvestmentReturnRate").ToString.Replace(",", "."))
                                End If

                                If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                    Dim strRisk As String
                                    ' Market risk measures are read in AIFRecordNumber order.
                                    strRisk = "SELECT * FROM AIFMarketRiskMeasures WHERE AIFCode=? ORDER BY AIFRecordNumber"
                                    Dim RiskTable As New DataTable

                                    Dim RiskCommand As New OleDb.OleDbCommand(strRisk, objConn)
                                    RiskCommand.CommandType = CommandType.Text
                                    RiskCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                    Dim RiskAdapter As New OleDb.OleDbDataAdapter(RiskCommand)
                                    RiskAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    RiskAdapter.Fill(RiskTable)
                                    RiskCommand = Nothing

                                    ' The three flags start False for each fund and are set while
                                    ' scanning every measure row, so the required types may appear
                                    ' in any order. With no measure rows at all they stay False,
                                    ' which fails the trading check below for a trading reporting
                                    ' code.
                                    Dim EQTY As Boolean = False
                                    Dim CS01 As Boolean = False
                                    Dim DV01 As Boolean = False

                                    ' With no measure rows, the MarketRiskMeasures wrapper is left
                                    ' out, and the three flags stay False.
                                    If RiskTable.Rows.Count > 0 Then
                                        w.WriteStartElement("MarketRiskMeasures")
                                        Dim RiskRow As DataRow
                                        For Each RiskRow In RiskTable.Rows
                                            w.WriteStartElement("MarketRiskMeasure")
                                            Dim strReturn As String
                                            strReturn = RiskRow("RiskMeasureType").ToString.Trim
                                            ' The trimmed measure type is written first. The flag
                                            ' tests and the Select Case below compare the same
                                            ' trimmed text.
                                            w.WriteElementString("RiskMeasureType", strReturn)

                                            ' Example: rows NET_DV01, NET_EQTY_DELTA and NET_CS01,
                                            ' in any order, set all three flags.
                                            If strReturn = "NET_EQTY_DELTA" Then EQTY = True
                                            If strReturn = "NET_CS01" Then CS01 = True
                                            If strReturn = "NET_DV01" Then DV01 = True

                                            ' Each measure type writes its own value shape. A type
                                            ' not listed here writes only its type and, if
                                            ' present, its description.
                                            Select Case strReturn
                                                ' These three delta measures write a single
                                                ' RiskMeasureValue with comma replacement.
                                                Case "NET_EQTY_DELTA", "NET_FX_DELTA", "NET_CTY_DELTA"
                                                    w.WriteElementString("RiskMeasureValue", RiskRow("RiskMeasureValue").ToString.Replace(",", "."))
                                                ' Both sensitivity measures write the three-bucket
                                                ' block in the same shape.
                                                Case "NET_DV01", "NET_CS01"
                                                    w.WriteStartElement("BucketRiskMeasureValues")
                                                    w.WriteElementString("LessFiveYearsRiskMeasureValue", RiskRow("LessFiveYearsRiskMeasureValue").ToString.Replace(",", "."))
                                                    w.WriteElementString("FifthteenYearsRiskMeasureValue", RiskRow("FifthteenYearsRiskMeasureValue").ToString.Replace(",", "."))
                                                    w.WriteElementString("MoreFifthteenYearsRiskMeasureValue", RiskRow("MoreFifthteenYearsRiskMeasureValue").ToString.Replace(",", "."))
                                                    w.WriteEndElement()
                                                ' VEGA_EXPO writes current, lower and higher values
                                                ' in that order.
                                                Case "VEGA_EXPO"
                                                    w.WriteStartElement("VegaRiskMeasureValues")
                                                    w.WriteElementString("CurrentMarketRiskMeasureValue", RiskRow("CurrentMarketRiskMeasureValue").ToString.Replace(",", "."))
                                                    w.WriteElementString("LowerMarketRiskMeasureValue", RiskRow("LowerMarketRiskMeasureValue").ToString.Replace(",", "."))
                                                    w.WriteElementString("HigherMarketRiskMeasureValue", RiskRow("HigherMarketRiskMeasureValue").ToString.Replace(",", "."))
                                                    w.WriteEndElement()
                                                ' VAR writes its value with comma replacement and
                                                ' its method code trimmed.
                                                Case "VAR"
                                                    w.WriteStartElement("VARRiskMeasureValues")
                                                    w.WriteElementString("VARValue", RiskRow("VARValue").ToString.Replace(",", "."))
                                                    w.WriteElementString("VARCalculationMethodCodeType", RiskRow("VARCalculationMethodCodeType").ToString.Trim)
                                                    w.WriteEndElement()
                                            End Select

                                            ' The description comes after the value block and only
                                            ' when filled.
                                            If Not IsDBNull(RiskRow("RiskMeasureDescription")) Then If RiskRow("RiskMeasureDescription").ToString.Trim <> "" Then w.WriteElementString("RiskMeasureDescription", RiskRow("RiskMeasureDescription").ToString.Trim)
                                            w.WriteEndElement()
                                        Next
                                        ' Closes MarketRiskMeasures.
                                        w.WriteEndElement()
                                    End If

                                    ' This check is inside the fund-code guard, like the sub-asset
                                    ' coverage check.
                                    If blnTrading = True Then
                                        ' For trading reporting codes, NET_EQTY_DELTA, NET_CS01
                                        ' and NET_DV01 are all required, and one missing type
                                        ' fails the whole export. Example: rows NET_EQTY_DELTA and
                                        ' NET_DV01 alone leave CS01 False and raise the error.
                                        If DataRow("AIFNoReportingFlag") = 0 AndAlso (EQTY = False Or CS01 = False Or DV01 = False) Then
                                            MsgBox(DataRow("AIFcode") & ": Risk Measure Types NET_EQTY_DELTA, NET_CS01 AND NET_DV01 should be reported.", MsgBoxStyle.Critical)
                                            Throw New ApplicationException("ValidationErrorUser")
                                        End If
                                    End If

                                End If

                                ' Closes MarketRiskProfile.
                                w.WriteEndElement()

                                ' Counterparty Risk Profile
                                w.WriteStartElement("CounterpartyRiskProfile")
                                ' TradingClearingMechanism is written when any of its nine rates
                                ' is 0 or more. Each of its four groups appears only when one of
                                ' that group's rates is 0 or more, and individual rates below 0
                                ' are left out.
                                If DataRow("TradedSecuritiesRegulatedMarketRate") >= 0 Or DataRow("TradedSecuritiesOTCRate") >= 0 Or _
                                    DataRow("TradedDerivativesRegulatedMarketRate") >= 0 Or DataRow("TradedDerivativesOTCRate") >= 0 Or _
                                    DataRow("ClearedDerivativesRateCCPRate") >= 0 Or DataRow("ClearedDerivativesRateBilateralClearingRate") >= 0 Or _
                                    DataRow("ClearedReposRateCCPRate") >= 0 Or DataRow("ClearedReposRateBilateralClearingRate") >= 0 Or DataRow("ClearedReposRateTriPartyRepoClearingRate") >= 0 Then

                                    ' Trading Clearing Mechanism
                                    w.WriteStartElement("TradingClearingMechanism")
                                    ' Example: a regulated-market rate of 40 with an OTC rate of
                                    ' -1 writes TradedSecurities holding only RegulatedMarketRate.
                                    If DataRow("TradedSecuritiesRegulatedMarketRate") >= 0 Or DataRow("TradedSecuritiesOTCRate") >= 0 Then
                                        ' Traded Securities
                                        w.WriteStartElement("TradedSecurities")
                                        If DataRow("TradedSecuritiesRegulatedMarketRate") >= 0 Then w.WriteElementString("RegulatedMarketRate", DataRow("TradedSecuritiesRegulatedMarketRate").ToString.Replace(",", "."))
                                        If DataRow("TradedSecuritiesOTCRate") >= 0 Then w.WriteElementString("OTCRate", DataRow("TradedSecuritiesOTCRate").ToString.Replace(",", "."))
                                        w.WriteEndElement()
                                    End If
                                    ' Traded derivatives follow the same two-rate rule as traded
                                    ' securities.
                                    If DataRow("TradedDerivativesRegulatedMarketRate") >= 0 Or DataRow("TradedDerivativesOTCRate") >= 0 Then
                                        ' Traded Derivatives
                                        w.WriteStartElement("TradedDerivatives")
                                        If DataRow("TradedDerivativesRegulatedMarketRate") >= 0 Then w.WriteElementString("RegulatedMarketRate", DataRow("TradedDerivativesRegulatedMarketRate").ToString.Replace(",", "."))
                                        If DataRow("TradedDerivativesOTCRate") >= 0 Then w.WriteElementString("OTCRate", DataRow("TradedDerivativesOTCRate").ToString.Replace(",", "."))
                                        w.WriteEndElement()
                                    End If
                                    ' Cleared derivatives write the CCP and bilateral rates, each
                                    ' only when 0 or more.
                                    If DataRow("ClearedDerivativesRateCCPRate") >= 0 Or DataRow("ClearedDerivativesRateBilateralClearingRate") >= 0 Then
                                        ' Cleared Derivatives Rate
                                        w.WriteStartElement("ClearedDerivativesRate")
                                        If DataRow("ClearedDerivativesRateCCPRate") >= 0 Then w.WriteElementString("CCPRate", DataRow("ClearedDerivativesRateCCPRate").ToString.Replace(",", "."))
                                        If DataRow("ClearedDerivativesRateBilateralClearingRate") >= 0 Then w.WriteElementString("BilateralClearingRate", DataRow("ClearedDerivativesRateBilateralClearingRate").ToString.Replace(",", "."))
                                        w.WriteEndElement()
                                    End If
                                    ' Cleared repos have three rates and appear when any of them
                                    ' is 0 or more.
                                    If DataRow("ClearedReposRateCCPRate") >= 0 Or DataRow("ClearedReposRateBilateralClearingRate") >= 0 Or DataRow("ClearedReposRateTriPartyRepoClearingRate") >= 0 Then
                                        ' Cleared Repos Rate
                                        w.WriteStartElement("ClearedReposRate")
                                        If DataRow("ClearedReposRateCCPRate") >= 0 Then w.WriteElementString("CCPRate", DataRow("ClearedReposRateCCPRate").ToString.Replace(",", "."))
                                        If DataRow("ClearedReposRateBilateralClearingRate") >= 0 Then w.WriteElementString("BilateralClearingRate", DataRow("ClearedReposRateBilateralClearingRate").ToString.Replace(",", "."))
                                        If DataRow("ClearedReposRateTriPartyRepoClearingRate") >= 0 Then w.WriteElementString("TriPartyRepoClearingRate", DataRow("ClearedReposRateTriPartyRepoClearingRate").ToString.Replace(",", "."))
                                        w.WriteEndElement()
                                    End If

                                    ' Closes TradingClearingMechanism.
                                    w.WriteEndElement()

                                End If
                                ' All Counterparty Collateral
                                If DataRow("AllCounterpartyCollateralCash") >= 0 Or DataRow("AllCounterpartyCollateralSecurities") >= 0 Or DataRow("AllCounterpartyOtherCollateralPosted") >= 0 Then
                                    ' Written when any of the three collateral amounts is 0 or
                                    ' more; each amount below 0 is left out.
                                    w.WriteStartElement("AllCounterpartyCollateral")
                                    ' Collateral amounts are written as stored, without comma
                                    ' replacement.
                                    If DataRow("AllCounterpartyCollateralCash") >= 0 Then w.WriteElementString("AllCounterpartyCollateralCash", DataRow("AllCounterpartyCollateralCash"))
                                    If DataRow("AllCounterpartyCollateralSecurities") >= 0 Then w.WriteElementString("AllCounterpartyCollateralSecurities", DataRow("AllCounterpartyCollateralSecurities"))
                                    If DataRow("AllCounterpartyOtherCollateralPosted") >= 0 Then w.WriteElementString("AllCounterpartyOtherCollateralPosted", DataRow("AllCounterpartyOtherCollateralPosted"))
                                    w.WriteEndElement()
                                End If
                                ' Fund to Counterparty Exposures
                                If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                    Dim strCounterparty As String
                                    ' Fund-to-counterparty ('F') and counterparty-to-fund ('C')
                                    ' rows share one table and follow the same ranking rule.
                                    strCounterparty = "SELECT * FROM AIFCounterpartyExposures WHERE AIFCode=? AND CounterpartyExposuresCategory='F' ORDER BY Ranking"
                                    ' A fresh table is filled for the F category; the C list below
                                    ' runs its own query.
                                    Dim CounterpartyTable As New DataTable

                                    Dim CounterpartyCommand As New OleDb.OleDbCommand(strCounterparty, objConn)
                                    CounterpartyCommand.CommandType = CommandType.Text
                                    CounterpartyCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                    Dim CounterpartyAdapter As New OleDb.OleDbDataAdapter(CounterpartyCommand)
                                    CounterpartyAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    CounterpartyAdapter.Fill(CounterpartyTable)
                                    CounterpartyCommand = Nothing

                                    If CounterpartyTable.Rows.Count > 0 Then

                                        w.WriteStartElement("FundToCounterpartyExposures")
                                        ' TotalExposure and FlagRanking start fresh for this list.
                                        ' The C list below declares its own pair.
                                        Dim CounterpartyRow As DataRow, TotalExposure As Double = 0, FlagRanking As Boolean = True

                                        For Each CounterpartyRow In CounterpartyTable.Rows
                                            w.WriteStartElement("FundToCounterpartyExposure")
                                            ' Ranking is written for every row, flagged or not.
                                            w.WriteElementString("Ranking", CounterpartyRow("Ranking"))

                                            ' Only the stored value 1 counts as flagged. 0, 2 or
                                            ' any other value takes the Else branch.
                                            If CounterpartyRow("CounterpartyExposureFlag") = 1 Then
                                                ' Rows with flag 1 must be in non-increasing
                                                ' CounterpartyTotalExposureRate order by Ranking.
                                                ' Once a row with any other flag value has appeared
                                                ' (FlagRanking False), no flagged row may follow
                                                ' from Ranking 2 on. TotalExposure keeps the last
                                                ' flagged rate, so unflagged rows do not reset it.
                                                ' Example: 40, 25, unflagged, then flagged 10 fails;
                                                ' 40, 40, 25 passes.
                                                If CounterpartyRow("Ranking") > 1 AndAlso (FlagRanking = False Or CounterpartyRow("CounterpartyTotalExposureRate") > TotalExposure) Then
                                                    MsgBox(DataRow("AIFcode") & ": Fund To Counterparty Exposures are not in the correct order (160-165).", MsgBoxStyle.Critical)
                                                    Throw New ApplicationException("ValidationErrorUser")
                                                End If
                                                ' The flag text is fixed here, since only value 1
                                                ' reaches this branch.
                                                w.WriteElementString("CounterpartyExposureFlag", "true")
                                                w.WriteStartElement("CounterpartyIdentification")
                                                ' The counterparty name is written trimmed even when
                                                ' blank.
                                                w.WriteElementString("EntityName", CounterpartyRow("CounterpartyIdentificationEntityName").ToString.Trim)
                                                If Not IsDBNull(CounterpartyRow("EntityIdentificationBIC")) Then If CounterpartyRow("EntityIdentificationBIC").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationBIC", CounterpartyRow("EntityIdentificationBIC").ToString.Trim)
                                                If Not IsDBNull(CounterpartyRow("EntityIdentificationLEI")) Then If CounterpartyRow("EntityIdentificationLEI").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationLEI", CounterpartyRow("EntityIdentificationLEI").ToString.Trim)
                                                w.WriteEndElement()
                                                ' The rate is written with comma replacement and
                                                ' then kept for the next flagged row.
                                                w.WriteElementString("CounterpartyTotalExposureRate", CounterpartyRow("CounterpartyTotalExposureRate").ToString.Replace(",", "."))
                                                TotalExposure = CounterpartyRow("CounterpartyTotalExposureRate")
                                            Else
                                                ' An unflagged row still writes its Ranking and a
                                                ' "false" flag, but no identification and no rate.
                                                w.WriteElementString("CounterpartyExposureFlag", "false")
                                                ' After this row, every later flagged row ranked
                                                ' above 1 fails the order check.
                                                FlagRanking = False
                                            End If
                                            w.WriteEndElement()
                                        Next
                                        ' Closes FundToCounterpartyExposures.
                                        w.WriteEndElement()
                                    End If
                                End If
                                ' Counterparty to Fund Exposures
                                If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                    Dim strCounterparty As String
                                    ' Counterparty-to-fund rows are category C, read in Ranking
                                    ' order.
                                    strCounterparty = "SELECT * FROM AIFCounterpartyExposures WHERE AIFCode=? AND CounterpartyExposuresCategory='C' ORDER BY Ranking"
                                    Dim CounterpartyTable As New DataTable

                                    Dim CounterpartyCommand As New OleDb.OleDbCommand(strCounterparty, objConn)
                                    CounterpartyCommand.CommandType = CommandType.Text
                                    CounterpartyCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                    Dim CounterpartyAdapter As New OleDb.OleDbDataAdapter(CounterpartyCommand)
                                    CounterpartyAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    CounterpartyAdapter.Fill(CounterpartyTable)
                                    CounterpartyCommand = Nothing

                                    If CounterpartyTable.Rows.Count > 0 Then

                                        w.WriteStartElement("CounterpartyToFundExposures")
                                        Dim CounterpartyRow As DataRow, TotalExposure As Double = 0, FlagRanking As Boolean = True

                                        For Each CounterpartyRow In CounterpartyTable.Rows
                                            w.WriteStartElement("CounterpartyToFundExposure")
                                            w.WriteElementString("Ranking", CounterpartyRow("Ranking"))

                                            If CounterpartyRow("CounterpartyExposureFlag") = 1 Then
                                                ' Same rule as the F list. Example: flagged 30 then
                                                ' flagged 35 fails at the second row.
                                                If CounterpartyRow("Ranking") > 1 AndAlso (FlagRanking = False Or CounterpartyRow("CounterpartyTotalExposureRate") > TotalExposure) Then
                                                    MsgBox(DataRow("AIFcode") & ": Counterparty To Fund Exposures are not in the correct order (166-171).", MsgBoxStyle.Critical)
                                                    Throw New ApplicationException("ValidationErrorUser")
                                                End If
                                                w.WriteElementString("CounterpartyExposureFlag", "true")
                                                w.WriteStartElement("CounterpartyIdentification")
                                                w.WriteElementString("EntityName", CounterpartyRow("CounterpartyIdentificationEntityName").ToString.Trim)
                                                If Not IsDBNull(CounterpartyRow("EntityIdentificationBIC")) Then If CounterpartyRow("EntityIdentificationBIC").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationBIC", CounterpartyRow("EntityIdentificationBIC").ToString.Trim)
                                                If Not IsDBNull(CounterpartyRow("EntityIdentificationLEI")) Then If CounterpartyRow("EntityIdentificationLEI").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationLEI", CounterpartyRow("EntityIdentificationLEI").ToString.Trim)
                                                w.WriteEndElement()
                                                w.WriteElementString("CounterpartyTotalExposureRate", CounterpartyRow("CounterpartyTotalExposureRate").ToString.Replace(",", "."))
                                                TotalExposure = CounterpartyRow("CounterpartyTotalExposureRate")
                                            Else
                                                ' An unflagged C row writes its Ranking and "false"
                                                ' only, like the F list.
                                                w.WriteElementString("CounterpartyExposureFlag", "false")
                                                FlagRanking = False
                                            End If
                                            w.WriteEndElement()
                                        Next
                                        w.WriteEndElement()
                                    End If
                                End If

                                ' CCP Exposures
                                If DataRow("ClearTransactionsThroughCCPFlag") = 1 Then
                                    ' With the flag set but no CCP rows, the file carries "true"
                                    ' without a CCPExposures element, and no error is raised.
                                    w.WriteElementString("ClearTransactionsThroughCCPFlag", "true")
                                    ' The CCP query runs only when the flag is 1. Unlike most
                                    ' child queries, it is not inside a fund-code guard.
                                    Dim strCounterparty As String
                                    ' CCP rows are read in Ranking order.
                                    strCounterparty = "SELECT * FROM AIFCCPExposures WHERE AIFCode=? ORDER BY Ranking"
                                    Dim CounterpartyTable As New DataTable

                                    Dim CounterpartyCommand As New OleDb.OleDbCommand(strCounterparty, objConn)
                                    CounterpartyCommand.CommandType = CommandType.Text
                                    CounterpartyCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                    Dim CounterpartyAdapter As New OleDb.OleDbDataAdapter(CounterpartyCommand)
                                    CounterpartyAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    CounterpartyAdapter.Fill(CounterpartyTable)
                                    CounterpartyCommand = Nothing

                                    If CounterpartyTable.Rows.Count > 0 Then

                                        w.WriteStartElement("CCPExposures")
                                        ' TotalExposure and FlagRanking are scoped to the CCP list
                                        ' and start fresh for each fund.
                                        Dim CounterpartyRow As DataRow, TotalExposure As Double = 0, FlagRanking As Boolean = True

                                        For Each CounterpartyRow In CounterpartyTable.Rows
                                            ' Unlike the counterparty lists, a CCP row whose flag
                                            ' is not 1 writes nothing at all, not even its
                                            ' Ranking. Its only effect is to block later flagged
                                            ' rows. The ordering rule uses the stored Ranking and
                                            ' CCPExposureValue, largest value first.
                                            If CounterpartyRow("CCPExposureFlag") = 1 Then
                                                ' A CCPExposure element, with its Ranking, exists
                                                ' only for flagged rows.
                                                w.WriteStartElement("CCPExposure")
                                                w.WriteElementString("Ranking", CounterpartyRow("Ranking"))
                                                ' Example: CCP rows flagged 500, unflagged, then
                                                ' flagged 200 fail at the third row, because
                                                ' FlagRanking is already False.
                                                If CounterpartyRow("Ranking") > 1 AndAlso (FlagRanking = False Or CounterpartyRow("CCPExposureValue") > TotalExposure) Then
                                                    MsgBox(DataRow("AIFcode") & ": CCP Exposures are not in the correct order (173-177).", MsgBoxStyle.Critical)
                                                    Throw New ApplicationException("ValidationErrorUser")
                                                End If
                                                ' CCPIdentification holds the trimmed name, always
                                                ' written, and BIC and LEI only when filled.
                                                w.WriteStartElement("CCPIdentification")
                                                w.WriteElementString("EntityName", CounterpartyRow("CCPIdentificationEntityName").ToString.Trim)
                                                If Not IsDBNull(CounterpartyRow("EntityIdentificationBIC")) Then If CounterpartyRow("EntityIdentificationBIC").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationBIC", CounterpartyRow("EntityIdentificationBIC").ToString.Trim)
                                                If Not IsDBNull(CounterpartyRow("EntityIdentificationLEI")) Then If CounterpartyRow("EntityIdentificationLEI").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationLEI", CounterpartyRow("EntityIdentificationLEI").ToString.Trim)
                                                w.WriteEndElement()
                                                ' The exposure value is written as stored and then
                                                ' kept for the next flagged row.
                                                w.WriteElementString("CCPExposureValue", CounterpartyRow("CCPExposureValue"))
                                                TotalExposure = CounterpartyRow("CCPExposureValue")
                                                w.WriteEndElement()
                                            Else
                                                ' An unflagged CCP row leaves no trace in the file
                                                ' apart from blocking later flagged rows.
                                                FlagRanking = False
                                            End If
                                        Next
                                        ' Closes CCPExposures.
                                        w.WriteEndElement()
                                    End If

                                Else
                                    ' Any flag other than 1 writes "false" and skips the CCP
                                    ' query.
                                    w.WriteElementString("ClearTransactionsThroughCCPFlag", "false")
                                End If

                                ' Closes CounterpartyRiskProfile.
                                w.WriteEndElement()

                                ' Liquidity Risk Profile
                                w.WriteStartElement("LiquidityRiskProfile")
                                ' Only the 0-to-1-day portfolio rate decides whether both the
                                ' portfolio and the investor liquidity profiles are written. The
                                ' other bands and UnencumberedCash are then written as stored,
                                ' with no sign check. Example: a 0-to-1 rate of -1 leaves both
                                ' profiles out.
                                If DataRow("PortfolioLiquidityInDays0to1Rate") >= 0 Then
                                    ' Portfolio Liquidity Profile
                                    w.WriteStartElement("PortfolioLiquidityProfile")
                                    ' The 0-to-1 rate has passed the test above; the following
                                    ' bands are written with comma replacement and no test.
                                    w.WriteElementString("PortfolioLiquidityInDays0to1Rate", DataRow("PortfolioLiquidityInDays0to1Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("PortfolioLiquidityInDays2to7Rate", DataRow("PortfolioLiquidityInDays2to7Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("PortfolioLiquidityInDays8to30Rate", DataRow("PortfolioLiquidityInDays8to30Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("PortfolioLiquidityInDays31to90Rate", DataRow("PortfolioLiquidityInDays31to90Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("PortfolioLiquidityInDays91to180Rate", DataRow("PortfolioLiquidityInDays91to180Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("PortfolioLiquidityInDays181to365Rate", DataRow("PortfolioLiquidityInDays181to365Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("PortfolioLiquidityInDays365MoreRate", DataRow("PortfolioLiquidityInDays365MoreRate").ToString.Replace(",", "."))
                                    ' UnencumberedCash is written as stored, without comma
                                    ' replacement.
                                    w.WriteElementString("UnencumberedCash", DataRow("UnencumberedCash"))
                                    ' Closes PortfolioLiquidityProfile; the investor profile
                                    ' follows under the same test.
                                    w.WriteEndElement()
                                    ' Investor Liquidity Profile
                                    w.WriteStartElement("InvestorLiquidityProfile")
                                    ' The investor profile depends on the portfolio 0-to-1 test.
                                    ' Its own 0-to-1 rate is never tested.
                                    w.WriteElementString("InvestorLiquidityInDays0to1Rate", DataRow("InvestorLiquidityInDays0to1Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("InvestorLiquidityInDays2to7Rate", DataRow("InvestorLiquidityInDays2to7Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("InvestorLiquidityInDays8to30Rate", DataRow("InvestorLiquidityInDays8to30Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("InvestorLiquidityInDays31to90Rate", DataRow("InvestorLiquidityInDays31to90Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("InvestorLiquidityInDays91to180Rate", DataRow("InvestorLiquidityInDays91to180Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("InvestorLiquidityInDays181to365Rate", DataRow("InvestorLiquidityInDays181to365Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("InvestorLiquidityInDays365MoreRate", DataRow("InvestorLiquidityInDays365MoreRate").ToString.Replace(",", "."))
                                    ' Closes InvestorLiquidityProfile.
                                    w.WriteEndElement()
                                End If

                                ' Investor Redemption Details
                                w.WriteStartElement("InvestorRedemption")
                                ' Only the value 1 counts as granting withdrawal rights.
                                ' Frequency, notice and lock-up periods are written only in that
                                ' case.
                                If DataRow("ProvideWithdrawalRightsFlag") = 1 Then
                                    w.WriteElementString("ProvideWithdrawalRightsFlag", "true")
                                    ' The redemption frequency is written trimmed; the notice and
                                    ' lock-up periods that follow are written as stored.
                                    w.WriteElementString("InvestorRedemptionFrequency", DataRow("InvestorRedemptionFrequency").ToString.Trim)
                                    w.WriteElementString("InvestorRedemptionNoticePeriod", DataRow("InvestorRedemptionNoticePeriod"))
                                    w.WriteElementString("InvestorRedemptionLockUpPeriod", DataRow("InvestorRedemptionLockUpPeriod"))
                                Else
                                    ' With any flag other than 1, the redemption block holds only
                                    ' this "false" flag.
                                    w.WriteElementString("ProvideWithdrawalRightsFlag", "false")
                                End If
                                ' Closes InvestorRedemption.
                                w.WriteEndElement()

                                ' Investor Illiquid Assets Arrangement
                                w.WriteStartElement("InvestorArrangement")
                                ' The illiquid-asset arrangement is written when any of the three
                                ' rates or the total is 0 or more, or when an other-arrangement
                                ' type is filled.
                                If DataRow("SidePocketRate") >= 0 Or DataRow("GatesRate") >= 0 Or DataRow("DealingSuspensionRate") >= 0 Or DataRow("TotalArrangementRate") >= 0 Or _
                                    (Not IsDBNull(DataRow("OtherArrangementType")) AndAlso DataRow("OtherArrangementType").ToString.Trim.Length > 0) Then
                                    w.WriteStartElement("InvestorIlliquidAssetArrangement")
                                    ' Example: side pocket 10, gates -1 and suspension 0 write
                                    ' SidePocketRate and DealingSuspensionRate only.
                                    If DataRow("SidePocketRate") >= 0 Then w.WriteElementString("SidePocketRate", DataRow("SidePocketRate").ToString.Replace(",", "."))
                                    If DataRow("GatesRate") >= 0 Then w.WriteElementString("GatesRate", DataRow("GatesRate").ToString.Replace(",", "."))
                                    If DataRow("DealingSuspensionRate") >= 0 Then w.WriteElementString("DealingSuspensionRate", DataRow("DealingSuspensionRate").ToString.Replace(",", "."))
                                    If Not IsDBNull(DataRow("OtherArrangementType")) Then
                                        If DataRow("OtherArrangementType").ToString.Trim.Length > 0 Then
                                            ' OtherArrangement is written only with a non-null,
                                            ' non-blank type, nested between the three rates and
                                            ' the total.
                                            w.WriteStartElement("OtherArrangement")
                                            w.WriteElementString("OtherArrangementType", DataRow("OtherArrangementType").ToString.Trim)
                                            ' With an other-arrangement type filled, its rate is
                                            ' written as stored, with no sign check.
                                            w.WriteElementString("OtherArrangementRate", DataRow("OtherArrangementRate").ToString.Replace(",", "."))
                                            w.WriteEndElement()
                                        End If
                                    End If
                                    ' The total comes after OtherArrangement because the order of
                                    ' the calls fixes the element order.
                                    If DataRow("TotalArrangementRate") >= 0 Then w.WriteElementString("TotalArrangementRate", DataRow("TotalArrangementRate").ToString.Replace(",", "."))
                                    ' Closes InvestorIlliquidAssetArrangement.
                                    w.WriteEndElement()
                                End If

                                ' Investor Preferential Treatment
                                w.WriteStartElement("InvestorPreferentialTreatment")
                                ' Preferential-treatment flags map only 1 to "true"; any other
                                ' stored value gives "false".
                                If DataRow("InvestorPreferentialTreatmentFlag") = 1 Then
                                    ' The five preferential-treatment flags are always written, in
                                    ' a fixed order, each as "true" or "false".
                                    w.WriteElementString("InvestorPreferentialTreatmentFlag", "true")
                                Else
                                    w.WriteElementString("InvestorPreferentialTreatmentFlag", "false")
                                End If
                                If DataRow("DisclosureTermsPreferentialTreatmentFlag") = 1 Then
                                    w.WriteElementString("DisclosureTermsPreferentialTreatmentFlag", "true")
                                Else
                                    w.WriteElementString("DisclosureTermsPreferentialTreatmentFlag", "false")
                                End If
                                If DataRow("LiquidityTermsPreferentialTreatmentFlag") = 1 Then
                                    w.WriteElementString("LiquidityTermsPreferentialTreatmentFlag", "true")
                                Else
                                    w.WriteElementString("LiquidityTermsPreferentialTreatmentFlag", "false")
                                End If
                                If DataRow("FeeTermsPreferentialTreatmentFlag") = 1 Then
                                    w.WriteElementString("FeeTermsPreferentialTreatmentFlag", "true")
                                Else
                                    w.WriteElementString("FeeTermsPreferentialTreatmentFlag", "false")
                                End If
                                If DataRow("OtherTermsPreferentialTreatmentFlag") = 1 Then
                                    w.WriteElementString("OtherTermsPreferentialTreatmentFlag", "true")
                                Else
                                    w.WriteElementString("OtherTermsPreferentialTreatmentFlag", "false")
                                End If
                                ' Closes InvestorPreferentialTreatment.
                                w.WriteEndElement()

                                ' Closes InvestorArrangement, so InvestorPreferentialTreatment is
                                ' written inside it.
                                w.WriteEndElement()

                                ' Investor Groups
                                If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                    Dim strGroup As String
                                    ' Investor groups are read in AIFRecordNumber order.
                                    strGroup = "SELECT * FROM AIFInvestorGroups WHERE AIFCode=? ORDER BY AIFRecordNumber"
                                    Dim GroupTable As New DataTable

                                    Dim GroupCommand As New OleDb.OleDbCommand(strGroup, objConn)
                                    GroupCommand.CommandType = CommandType.Text
                                    GroupCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                    Dim GroupAdapter As New OleDb.OleDbDataAdapter(GroupCommand)
                                    GroupAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    GroupAdapter.Fill(GroupTable)
                                    GroupCommand = Nothing

                                    If GroupTable.Rows.Count > 0 Then

                                        w.WriteStartElement("InvestorGroups")
                                        ' GroupNumber counts rows so the first one skips the
                                        ' comparison; TotalRate keeps the previous row's rate.
                                        Dim GroupRow As DataRow, TotalRate As Double = 0, GroupNumber As Integer = 0

                                        For Each GroupRow In GroupTable.Rows
                                            w.WriteStartElement("InvestorGroup")
                                            GroupNumber = GroupNumber + 1
                                            ' Investor groups have no ranking column, so they come
                                            ' in record-number order and each rate may not exceed
                                            ' the one before. Example: 60, 30, 10 passes; 30, 60
                                            ' fails. At least one group is required.
                                            If GroupNumber > 1 AndAlso GroupRow("InvestorGroupRate") > TotalRate Then
                                                MsgBox(DataRow("AIFcode") & "Investor Groups are not in the correct order (208-209).", MsgBoxStyle.Critical)
                                                Throw New ApplicationException("ValidationErrorUser")
                                            End If

                                            ' The group type is written trimmed and the rate with
                                            ' comma replacement.
                                            w.WriteElementString("InvestorGroupType", GroupRow("InvestorGroupType").ToString.Trim)
                                            w.WriteElementString("InvestorGroupRate", GroupRow("InvestorGroupRate").ToString.Replace(",", "."))
                                            ' Remembered after writing, so the next group is
                                            ' compared with this rate.
                                            TotalRate = GroupRow("InvestorGroupRate")
                                            w.WriteEndElement()
                                        Next
                                        w.WriteEndElement()
                                    Else
                                        ' At least one investor group is required once the fund
                                        ' code is non-blank.
                                        MsgBox(DataRow("AIFcode") & ": Investor Groups is not completed (208-209).", MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If
                                End If

                                ' The financing profile is written only when the total amount is 0
                                ' or more. Its day-band rates are then written as stored.
                                If DataRow("TotalFinancingAmount") >= 0 Then
                                    ' Financing Liquidity Profile
                                    w.WriteStartElement("FinancingLiquidityProfile")
                                    ' The total is written as stored. The seven day-band rates
                                    ' follow with comma replacement and no sign test.
                                    w.WriteElementString("TotalFinancingAmount", DataRow("TotalFinancingAmount"))
                                    w.WriteElementString("TotalFinancingInDays0to1Rate", DataRow("TotalFinancingInDays0to1Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("TotalFinancingInDays2to7Rate", DataRow("TotalFinancingInDays2to7Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("TotalFinancingInDays8to30Rate", DataRow("TotalFinancingInDays8to30Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("TotalFinancingInDays31to90Rate", DataRow("TotalFinancingInDays31to90Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("TotalFinancingInDays91to180Rate", DataRow("TotalFinancingInDays91to180Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("TotalFinancingInDays181to365Rate", DataRow("TotalFinancingInDays181to365Rate").ToString.Replace(",", "."))
                                    w.WriteElementString("TotalFinancingInDays365MoreRate", DataRow("TotalFinancingInDays365MoreRate").ToString.Replace(",", "."))
                                    ' Closes FinancingLiquidityProfile.
                                    w.WriteEndElement()
                                End If

                                ' Closes LiquidityRiskProfile.
                                w.WriteEndElement()

                                ' Operational Risk
                                w.WriteStartElement("OperationalRisk")
                                ' TotalOpenPositions sits inside OperationalRisk, before
                                ' HistoricalRiskProfile. It is left out when negative.
                                If DataRow("TotalOpenPositions") >= 0 Then w.WriteElementString("TotalOpenPositions", DataRow("TotalOpenPositions"))

                                ' Historical Risk Profile
                                w.WriteStartElement("HistoricalRiskProfile")

                                ' Each month is written only when its stored value is 0 or more,
                                ' so a negative month is left out. The wrapper itself is always
                                ' written, even when all twelve months are missing.
                                w.WriteStartElement("GrossInvestmentReturnsRate")
                                ' Example: GrossRateJanuary stored as 1.5 writes RateJanuary 1.5,
                                ' even under a comma culture; -1 writes nothing for January.
                                If DataRow("GrossRateJanuary") >= 0 Then w.WriteElementString("RateJanuary", DataRow("GrossRateJanuary").ToString.Replace(",", "."))
                                If DataRow("GrossRateFebruary") >= 0 Then w.WriteElementString("RateFebruary", DataRow("GrossRateFebruary").ToString.Replace(",", "."))
                                If DataRow("GrossRateMarch") >= 0 Then w.WriteElementString("RateMarch", DataRow("GrossRateMarch").ToString.Replace(",", "."))
                                If DataRow("GrossRateApril") >= 0 Then w.WriteElementString("RateApril", DataRow("GrossRateApril").ToString.Replace(",", "."))
                                If DataRow("GrossRateMay") >= 0 Then w.WriteElementString("RateMay", DataRow("GrossRateMay").ToString.Replace(",", "."))
                                If DataRow("GrossRateJune") >= 0 Then w.WriteElementString("RateJune", DataRow("GrossRateJune").ToString.Replace(",", "."))
                                If DataRow("GrossRateJuly") >= 0 Then w.WriteElementString("RateJuly", DataRow("GrossRateJuly").ToString.Replace(",", "."))
                                If DataRow("GrossRateAugust") >= 0 Then w.WriteElementString("RateAugust", DataRow("GrossRateAugust").ToString.Replace(",", "."))
                                If DataRow("GrossRateSeptember") >= 0 Then w.WriteElementString("RateSeptember", DataRow("GrossRateSeptember").ToString.Replace(",", "."))
                                If DataRow("GrossRateOctober") >= 0 Then w.WriteElementString("RateOctober", DataRow("GrossRateOctober").ToString.Replace(",", "."))
                                If DataRow("GrossRateNovember") >= 0 Then w.WriteElementString("RateNovember", DataRow("GrossRateNovember").ToString.Replace(",", "."))
                                If DataRow("GrossRateDecember") >= 0 Then w.WriteElementString("RateDecember", DataRow("GrossRateDecember").ToString.Replace(",", "."))
                                w.WriteEndElement()

                                w.WriteStartElement("NetInvestmentReturnsRate")
                                ' Net returns use the same month element names as gross returns,
                                ' told apart only by their wrapper.
                                If DataRow("NetRateJanuary") >= 0 Then w.WriteElementString("RateJanuary", DataRow("NetRateJanuary").ToString.Replace(",", "."))
                                If DataRow("NetRateFebruary") >= 0 Then w.WriteElementString("RateFebruary", DataRow("NetRateFebruary").ToString.Replace(",", "."))
                                If DataRow("NetRateMarch") >= 0 Then w.WriteElementString("RateMarch", DataRow("NetRateMarch").ToString.Replace(",", "."))
                                If DataRow("NetRateApril") >= 0 Then w.WriteElementString("RateApril", DataRow("NetRateApril").ToString.Replace(",", "."))
                                If DataRow("NetRateMay") >= 0 Then w.WriteElementString("RateMay", DataRow("NetRateMay").ToString.Replace(",", "."))
                                If DataRow("NetRateJune") >= 0 Then w.WriteElementString("RateJune", DataRow("NetRateJune").ToString.Replace(",", "."))
                                If DataRow("NetRateJuly") >= 0 Then w.WriteElementString("RateJuly", DataRow("NetRateJuly").ToString.Replace(",", "."))
                                If DataRow("NetRateAugust") >= 0 Then w.WriteElementString("RateAugust", DataRow("NetRateAugust").ToString.Replace(",", "."))
                                If DataRow("NetRateSeptember") >= 0 Then w.WriteElementString("RateSeptember", DataRow("NetRateSeptember").ToString.Replace(",", "."))
                                If DataRow("NetRateOctober") >= 0 Then w.WriteElementString("RateOctober", DataRow("NetRateOctober").ToString.Replace(",", "."))
                                If DataRow("NetRateNovember") >= 0 Then w.WriteElementString("RateNovember", DataRow("NetRateNovember").ToString.Replace(",", "."))
                                If DataRow("NetRateDecember") >= 0 Then w.WriteElementString("RateDecember", DataRow("NetRateDecember").ToString.Replace(",", "."))
                                w.WriteEndElement()

                                w.WriteStartElement("NAVChangeRate")
                                ' NAV change rates follow the same per-month rule, so a negative
                                ' monthly change is left out.
                                If DataRow("NAVRateJanuary") >= 0 Then w.WriteElementString("RateJanuary", DataRow("NAVRateJanuary").ToString.Replace(",", "."))
                                If DataRow("NAVRateFebruary") >= 0 Then w.WriteElementString("RateFebruary", DataRow("NAVRateFebruary").ToString.Replace(",", "."))
                                If DataRow("NAVRateMarch") >= 0 Then w.WriteElementString("RateMarch", DataRow("NAVRateMarch").ToString.Replace(",", "."))
                                If DataRow("NAVRateApril") >= 0 Then w.WriteElementString("RateApril", DataRow("NAVRateApril").ToString.Replace(",", "."))
                                If DataRow("NAVRateMay") >= 0 Then w.WriteElementString("RateMay", DataRow("NAVRateMay").ToString.Replace(",", "."))
                                If DataRow("NAVRateJune") >= 0 Then w.WriteElementString("RateJune", DataRow("NAVRateJune").ToString.Replace(",", "."))
                                If DataRow("NAVRateJuly") >= 0 Then w.WriteElementString("RateJuly", DataRow("NAVRateJuly").ToString.Replace(",", "."))
                                If DataRow("NAVRateAugust") >= 0 Then w.WriteElementString("RateAugust", DataRow("NAVRateAugust").ToString.Replace(",", "."))
                                If DataRow("NAVRateSeptember") >= 0 Then w.WriteElementString("RateSeptember", DataRow("NAVRateSeptember").ToString.Replace(",", "."))
                                If DataRow("NAVRateOctober") >= 0 Then w.WriteElementString("RateOctober", DataRow("NAVRateOctober").ToString.Replace(",", "."))
                                If DataRow("NAVRateNovember") >= 0 Then w.WriteElementString("RateNovember", DataRow("NAVRateNovember").ToString.Replace(",", "."))
                                If DataRow("NAVRateDecember") >= 0 Then w.WriteElementString("RateDecember", DataRow("NAVRateDecember").ToString.Replace(",", "."))
                                w.WriteEndElement()

                                ' Subscription and redemption quantities follow the same per-month
                                ' rule.
                                w.WriteStartElement("Subscription")
                                ' Quantities use the same comma-to-dot replacement as the rates.
                                If DataRow("SUBJanuary") >= 0 Then w.WriteElementString("QuantityJanuary", DataRow("SUBJanuary").ToString.Replace(",", "."))
                                If DataRow("SUBFebruary") >= 0 Then w.WriteElementString("QuantityFebruary", DataRow("SUBFebruary").ToString.Replace(",", "."))
                                If DataRow("SUBMarch") >= 0 Then w.WriteElementString("QuantityMarch", DataRow("SUBMarch").ToString.Replace(",", "."))
                                If DataRow("SUBApril") >= 0 Then w.WriteElementString("QuantityApril", DataRow("SUBApril").ToString.Replace(",", "."))
                                If DataRow("SUBMay") >= 0 Then w.WriteElementString("QuantityMay", DataRow("SUBMay").ToString.Replace(",", "."))
                                If DataRow("SUBJune") >= 0 Then w.WriteElementString("QuantityJune", DataRow("SUBJune").ToString.Replace(",", "."))
                                If DataRow("SUBJuly") >= 0 Then w.WriteElementString("QuantityJuly", DataRow("SUBJuly").ToString.Replace(",", "."))
                                If DataRow("SUBAugust") >= 0 Then w.WriteElementString("QuantityAugust", DataRow("SUBAugust").ToString.Replace(",", "."))
                                If DataRow("SUBSeptember") >= 0 Then w.WriteElementString("QuantitySeptember", DataRow("SUBSeptember").ToString.Replace(",", "."))
                                If DataRow("SUBOctober") >= 0 Then w.WriteElementString("QuantityOctober", DataRow("SUBOctober").ToString.Replace(",", "."))
                                If DataRow("SUBNovember") >= 0 Then w.WriteElementString("QuantityNovember", DataRow("SUBNovember").ToString.Replace(",", "."))
                                If DataRow("SUBDecember") >= 0 Then w.WriteElementString("QuantityDecember", DataRow("SUBDecember").ToString.Replace(",", "."))
                                w.WriteEndElement()

                                w.WriteStartElement("Redemption")
                                ' Redemptions mirror the subscription block month for month.
                                If DataRow("REDJanuary") >= 0 Then w.WriteElementString("QuantityJanuary", DataRow("REDJanuary").ToString.Replace(",", "."))
                                If DataRow("REDFebruary") >= 0 Then w.WriteElementString("QuantityFebruary", DataRow("REDFebruary").ToString.Replace(",", "."))
                                If DataRow("REDMarch") >= 0 Then w.WriteElementString("QuantityMarch", DataRow("REDMarch").ToString.Replace(",", "."))
                                If DataRow("REDApril") >= 0 Then w.WriteElementString("QuantityApril", DataRow("REDApril").ToString.Replace(",", "."))
                                If DataRow("REDMay") >= 0 Then w.WriteElementString("QuantityMay", DataRow("REDMay").ToString.Replace(",", "."))
                                If DataRow("REDJune") >= 0 Then w.WriteElementString("QuantityJune", DataRow("REDJune").ToString.Replace(",", "."))
                                If DataRow("REDJuly") >= 0 Then w.WriteElementString("QuantityJuly", DataRow("REDJuly").ToString.Replace(",", "."))
                                If DataRow("REDAugust") >= 0 Then w.WriteElementString("QuantityAugust", DataRow("REDAugust").ToString.Replace(",", "."))
                                If DataRow("REDSeptember") >= 0 Then w.WriteElementString("QuantitySeptember", DataRow("REDSeptember").ToString.Replace(",", "."))
                                If DataRow("REDOctober") >= 0 Then w.WriteElementString("QuantityOctober", DataRow("REDOctober").ToString.Replace(",", "."))
                                If DataRow("REDNovember") >= 0 Then w.WriteElementString("QuantityNovember", DataRow("REDNovember").ToString.Replace(",", "."))
                                If DataRow("REDDecember") >= 0 Then w.WriteElementString("QuantityDecember", DataRow("REDDecember").ToString.Replace(",", "."))
                                ' Closes Redemption.
                                w.WriteEndElement()

                                ' Closes HistoricalRiskProfile; the next two calls close
                                ' OperationalRisk and RiskProfile.
                                w.WriteEndElement()

                                w.WriteEndElement()

                                w.WriteEndElement()

                                ' Stress Tests
                                w.WriteStartElement("StressTests")
                                ' Stress test results are always written, trimmed, even when
                                ' blank.
                                w.WriteElementString("StressTestsResultArticle15", DataRow("StressTestsResultArticle15").ToString.Trim)
                                ' Article 16 follows Article 15; both are written trimmed.
                                w.WriteElementString("StressTestsResultArticle16", DataRow("StressTestsResultArticle16").ToString.Trim)
                                ' Closes StressTests, the last child of AIFIndividualInfo.
                                w.WriteEndElement()

                                ' Closes AIFIndividualInfo.
                                w.WriteEndElement()

                            End If

                            ' Leverage information is written for content types 2, 4 and 5.
                            If intContent = 2 Or intContent = 4 Or intContent = 5 Then

                                ' AIFLeverageInfo sits inside AIFCompleteDescription, after
                                ' AIFIndividualInfo when that was written.
                                w.WriteStartElement("AIFLeverageInfo")

                                ' This test repeats the enclosing one, so Article 24-2 is written
                                ' whenever AIFLeverageInfo is.
                                If intContent = 2 Or intContent = 4 Or intContent = 5 Then

                                    ' The element name contains a hyphen, which XML names allow
                                    ' anywhere but at the start.
                                    w.WriteStartElement("AIFLeverageArticle24-2")

                                    ' The rehypothecated rate is written only when the flag is
                                    ' exactly 1 and the rate is 0 or more.
                                    If DataRow("AllCounterpartyCollateralRehypothecationFlag") = 1 Then
                                        w.WriteElementString("AllCounterpartyCollateralRehypothecationFlag", "true")
                                        ' Example: flag 1 with a rate of -1 writes only the "true"
                                        ' flag.
                                        If DataRow("AllCounterpartyCollateralRehypothecatedRate") >= 0 Then
                                            w.WriteElementString("AllCounterpartyCollateralRehypothecatedRate", DataRow("AllCounterpartyCollateralRehypothecatedRate").ToString.Replace(",", "."))
                                        End If
                                    Else
                                        ' Any flag other than 1 writes "false" and skips the rate.
                                        w.WriteElementString("AllCounterpartyCollateralRehypothecationFlag", "false")
                                    End If

                                    ' SecuritiesCashBorrowing is written when any of the four
                                    ' amounts is 0 or more; each amount below 0 is left out.
                                    If DataRow("UnsecuredBorrowingAmount") >= 0 Or DataRow("SecuredBorrowingPrimeBrokerageAmount") >= 0 Or DataRow("SecuredBorrowingReverseRepoAmount") >= 0 Or DataRow("SecuredBorrowingOtherAmount") >= 0 Then
                                        w.WriteStartElement("SecuritiesCashBorrowing")
                                        ' Borrowing amounts are written as stored, without comma
                                        ' replacement.
                                        If DataRow("UnsecuredBorrowingAmount") >= 0 Then w.WriteElementString("UnsecuredBorrowingAmount", DataRow("UnsecuredBorrowingAmount"))
                                        If DataRow("SecuredBorrowingPrimeBrokerageAmount") >= 0 Then w.WriteElementString("SecuredBorrowingPrimeBrokerageAmount", DataRow("SecuredBorrowingPrimeBrokerageAmount"))
                                        If DataRow("SecuredBorrowingReverseRepoAmount") >= 0 Then w.WriteElementString("SecuredBorrowingReverseRepoAmount", DataRow("SecuredBorrowingReverseRepoAmount"))
                                        If DataRow("SecuredBorrowingOtherAmount") >= 0 Then w.WriteElementString("SecuredBorrowingOtherAmount", DataRow("SecuredBorrowingOtherAmount"))
                                        w.WriteEndElement()
                                    End If

                                    ' FinancialInstrumentBorrowing follows the same rule for its
                                    ' two amounts.
                                    If DataRow("ExchangedTradedDerivativesExposureValue") >= 0 Or DataRow("OTCDerivativesAmount") >= 0 Then
                                        w.WriteStartElement("FinancialInstrumentBorrowing")
                                        If DataRow("ExchangedTradedDerivativesExposureValue") >= 0 Then w.WriteElementString("ExchangedTradedDerivativesExposureValue", DataRow("ExchangedTradedDerivativesExposureValue"))
                                        If DataRow("OTCDerivativesAmount") >= 0 Then w.WriteElementString("OTCDerivativesAmount", DataRow("OTCDerivativesAmount"))
                                        w.WriteEndElement()
                                    End If

                                    ' This value sits directly in Article 24-2, after the two
                                    ' borrowing groups.
                                    If DataRow("ShortPositionBorrowedSecuritiesValue") >= 0 Then w.WriteElementString("ShortPositionBorrowedSecuritiesValue", DataRow("ShortPositionBorrowedSecuritiesValue"))

                                    ' Controlled Structures
                                    If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                        Dim strStructures As String
                                        ' Controlled structures are read in AIFRecordNumber order.
                                        strStructures = "SELECT * FROM AIFControlledStructures WHERE AIFCode=? ORDER BY AIFRecordNumber"
                                        Dim StructuresTable As New DataTable

                                        Dim StructuresCommand As New OleDb.OleDbCommand(strStructures, objConn)
                                        StructuresCommand.CommandType = CommandType.Text
                                        StructuresCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                        Dim StructuresAdapter As New OleDb.OleDbDataAdapter(StructuresCommand)
                                        StructuresAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                        StructuresAdapter.Fill(StructuresTable)
                                        StructuresCommand = Nothing

                                        If StructuresTable.Rows.Count > 0 Then

                                            w.WriteStartElement("ControlledStructures")
                                            ' TotalValue holds the previous structure's exposure.
                                            ' StructureCount lets the first row skip the
                                            ' comparison.
                                            Dim StructuresRow As DataRow, TotalValue As Double = 0, StructureCount As Integer = 0

                                            For Each StructuresRow In StructuresTable.Rows
                                                w.WriteStartElement("ControlledStructure")
                                                StructureCount += 1
                                                ' Controlled structures come in record-number order,
                                                ' and each exposure value may not exceed the one
                                                ' before. The rows are optional.
                                                If StructureCount > 1 AndAlso StructuresRow("ControlledStructureExposureValue") > TotalValue Then
                                                    MsgBox(DataRow("AIFcode") & "Controlled Structures are not in the correct order (290-293).", MsgBoxStyle.Critical)
                                                    Throw New ApplicationException("ValidationErrorUser")
                                                End If
                                                w.WriteStartElement("ControlledStructureIdentification")
                                                ' The entity name is written trimmed even when
                                                ' blank.
                                                w.WriteElementString("EntityName", StructuresRow("ControlledStructureEntityName").ToString.Trim)
                                                If Not IsDBNull(StructuresRow("EntityIdentificationBIC")) Then If StructuresRow("EntityIdentificationBIC").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationBIC", StructuresRow("EntityIdentificationBIC").ToString.Trim)
                                                If Not IsDBNull(StructuresRow("EntityIdentificationLEI")) Then If StructuresRow("EntityIdentificationLEI").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationLEI", StructuresRow("EntityIdentificationLEI").ToString.Trim)
                                                w.WriteEndElement()
                                                ' The exposure value is written as stored and then
                                                ' kept for the next row's comparison.
                                                w.WriteElementString("ControlledStructureExposureValue", StructuresRow("ControlledStructureExposureValue"))
                                                TotalValue = StructuresRow("ControlledStructureExposureValue")
                                                w.WriteEndElement()
                                            Next
                                            ' Closes ControlledStructures.
                                            w.WriteEndElement()
                                        End If
                                    End If

                                    ' Gross and commitment leverage rates are always written.
                                    w.WriteStartElement("LeverageAIF")
                                    ' Both leverage rates get the comma-to-dot replacement and
                                    ' have no sign test.
                                    w.WriteElementString("GrossMethodRate", DataRow("GrossMethodRate").ToString.Replace(",", "."))
                                    w.WriteElementString("CommitmentMethodRate", DataRow("CommitmentMethodRate").ToString.Replace(",", "."))
                                    w.WriteEndElement()

                                    ' Closes AIFLeverageArticle24-2.
                                    w.WriteEndElement()

                                End If

                                ' Borrowing sources (Article 24-4) are written only for content
                                ' types 4 and 5, and their wrapper only when rows exist.
                                If intContent = 4 Or intContent = 5 Then

                                    ' Borrowing Sources
                                    If DataRow("AIFcode").ToString.Trim.Length > 0 Then
                                        Dim strSources As String
                                        ' Borrowing sources are read in Ranking order.
                                        strSources = "SELECT * FROM AIFBorrowingSource WHERE AIFCode=? ORDER BY Ranking"
                                        Dim SourcesTable As New DataTable

                                        Dim SourcesCommand As New OleDb.OleDbCommand(strSources, objConn)
                                        SourcesCommand.CommandType = CommandType.Text
                                        SourcesCommand.Parameters.AddWithValue("@AIFCode", DataRow("AIFcode").ToString)
                                        Dim SourcesAdapter As New OleDb.OleDbDataAdapter(SourcesCommand)
                                        SourcesAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                        SourcesAdapter.Fill(SourcesTable)
                                        SourcesCommand = Nothing

                                        If SourcesTable.Rows.Count > 0 Then

                                            w.WriteStartElement("AIFLeverageArticle24-4")
                                            ' TotalLeverage and FlagRanking start fresh for each
                                            ' fund's borrowing sources.
                                            Dim SourcesRow As DataRow, TotalLeverage As Double = 0, FlagRanking As Boolean = True

                                            For Each SourcesRow In SourcesTable.Rows
                                                w.WriteStartElement("BorrowingSource")
                                                ' Ranking is written for every source row, flagged
                                                ' or not.
                                                w.WriteElementString("Ranking", SourcesRow("Ranking"))
                                                ' Only the stored value 1 counts as flagged.
                                                If SourcesRow("BorrowingSourceFlag") = 1 Then
                                                    ' Same ranking rule as the counterparty lists, using
                                                    ' LeverageAmount: flagged sources in non-increasing
                                                    ' amount order, and none after an unflagged one.
                                                    If SourcesRow("Ranking") > 1 AndAlso (FlagRanking = False Or SourcesRow("LeverageAmount") > TotalLeverage) Then
                                                        MsgBox(DataRow("AIFcode") & "Borrowing Sources are not in the correct order (296-301).", MsgBoxStyle.Critical)
                                                        Throw New ApplicationException("ValidationErrorUser")
                                                    End If
                                                    w.WriteElementString("BorrowingSourceFlag", "true")
                                                    w.WriteStartElement("SourceIdentification")
                                                    ' The source name is written trimmed even when
                                                    ' blank.
                                                    w.WriteElementString("EntityName", SourcesRow("BorrowingSourceEntityName").ToString.Trim)
                                                    If Not IsDBNull(SourcesRow("EntityIdentificationBIC")) Then If SourcesRow("EntityIdentificationBIC").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationBIC", SourcesRow("EntityIdentificationBIC").ToString.Trim)
                                                    If Not IsDBNull(SourcesRow("EntityIdentificationLEI")) Then If SourcesRow("EntityIdentificationLEI").ToString.Trim <> "" Then w.WriteElementString("EntityIdentificationLEI", SourcesRow("EntityIdentificationLEI").ToString.Trim)
                                                    w.WriteEndElement()
                                                    ' The amount is written as stored and then kept for
                                                    ' the next flagged source.
                                                    w.WriteElementString("LeverageAmount", SourcesRow("LeverageAmount"))
                                                    TotalLeverage = SourcesRow("LeverageAmount")
                                                Else
                                                    w.WriteElementString("BorrowingSourceFlag", "false")
                                                    ' After an unflagged source, later flagged sources
                                                    ' ranked above 1 fail the order check.
                                                    FlagRanking = False
                                                End If
                                                w.WriteEndElement()
                                            Next
                                            ' Closes AIFLeverageArticle24-4.
                                            w.WriteEndElement()
                                        End If
                                    End If
                                End If

                                ' Closes AIFLeverageInfo. The call at the end of the
                                ' reporting-fund block then closes AIFCompleteDescription.
                                w.WriteEndElement()
                            End If

                            ' Reached for every reporting fund, whatever its content type. So
                            ' AIFCompleteDescription is closed even when neither individual nor
                            ' leverage blocks were written.
                            w.WriteEndElement()

                        End If ' No Reporting Flag

                        ' Closes this fund's AIFRecordInfo. One such record is written per AIFs
                        ' row, in fund-code order.
                        w.WriteEndElement()

                    Next

                Else

                    ' With no funds, the root element is the only one open. It is closed so the
                    ' writer can shut down cleanly before the file is deleted. Exit Sub then skips
                    ' validation and the AIFM update.
                    w.WriteEndElement()

                    ' Flush passes buffered output to fs before the writer is closed.
                    w.Flush()
                    ' Closing the XmlTextWriter also closes fs. The extra close below is wrapped
                    ' so it cannot interrupt the cleanup.
                    w.Close()
                    ' The message appears after the writer is closed but before the file is
                    ' deleted.
                    MsgBox("No Funds found.", MsgBoxStyle.Exclamation)
                    Try
                        ' fs was already closed through w.Close, and closing a FileStream a second
                        ' time has no further effect.
                        fs.Close()
                    Catch ex As Exception
                    End Try
                    Try
                        ' DeletePermanently bypasses the Recycle Bin, and OnlyErrorDialogs lets
                        ' Windows show a dialog if the delete fails. Any exception is ignored so
                        ' that the counter is still restored.
                        Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(ApplicationDirectory & "\ExportFiles\" & ExportFilename, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                    Catch ex As Exception
                    End Try
                    ' Puts the counter back so the number is reused.
                    ExportFileNumber = ExportFileNumber - 1
                    ' Exit Sub returns before validation, so AIFMLastFileNo stays unchanged and
                    ' the form stays open.
                    Exit Sub

                End If
                ' Closes AIFReportingInfo. Flush and Close must run before FileValidation so the
                ' whole file is on disk and not locked.
                w.WriteEndElement()
                ' The order matters: Flush hands the writer's buffer to fs, then closing the
                ' writer also closes fs.
                w.Flush()
                ' After this call no further write is possible. A later exception still goes to
                ' the inner Catch, which deletes the file.
                w.Close()
                ' fs is already closed through w.Close, and this second close has no further
                ' effect.
                fs.Close()

                ' FileValidation reports its outcome in the first character of the result. "0"
                ' means the file passed; anything else is a failure, and the message to show
                ' starts at the second character. The writer and stream are closed just above so
                ' the file is complete and unlocked when it is read here. An empty result makes
                ' Substring throw, and the Catch at the end of this Try then handles it like any
                ' other error: the file is deleted and the counter restored.
                Dim strResult As String = FileValidation(ExportFilename)

                If strResult.Substring(0, 1) = "0" Then
                    ' strConfigSQL is built only on the success path, after FileValidation has
                    ' accepted the file.
                    Dim strConfigSQL As String
                    ' The new number is stored only after the file passed validation, which keeps
                    ' the database in step with the files actually kept. The statement has no
                    ' WHERE clause, so it sets AIFMLastFileNo on every row of AIFM.
                    strConfigSQL = "UPDATE AIFM SET [AIFMLastFileNo]=" & CStr(ExportFileNumber) & ";"
                    ' The counter value is concatenated into the SQL as text, and the update runs
                    ' on the same objConn as the queries. CreateXMLfileAIFcancel writes the same
                    ' column from the same ExportFileNumber.
                    Dim objCmd As New OleDb.OleDbCommand(strConfigSQL, objConn)
                    ' If this update throws, the inner Catch deletes the already validated file
                    ' and subtracts the number again.
                    objCmd.ExecuteNonQuery()
                    ' The success message comes only after the update, so the user sees it only
                    ' once the number has been stored.
                    MsgBox("Succesfully created file " & ExportFilename & ".", MsgBoxStyle.Information)
                    ' Closes the form after a successful export.
                    Me.Close()
                Else
                    ' The message starts after the status character.
                    MsgBox(strResult.Substring(1), MsgBoxStyle.Critical)
                    ' fs is already closed. This extra close is wrapped so it cannot stop the
                    ' delete that follows.
                    Try
                        fs.Close()
                    Catch ex As Exception
                    End Try
                    Try
                        ' The delete uses the same path that was used to create the file, so it
                        ' removes exactly the rejected file.
                        Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(ApplicationDirectory & "\ExportFiles\" & ExportFilename, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                    Catch ex As Exception
                    End Try
                    ' Restores the counter so a rejected file does not use up a number.
                    ExportFileNumber = ExportFileNumber - 1
                End If

            Catch ex As Exception
                ' Validation failures have already shown their message; every other exception is
                ' shown in full. In both cases the file written so far is deleted and the counter
                ' restored.
                If ex.Message <> "ValidationErrorUser" Then
                    ' ex.ToString shows the exception type, message and stack trace, not just the
                    ' message.
                    MsgBox(ex.ToString)
                End If
                Try
                    ' Closing fs releases the file handle so the delete below can succeed.
                    ' Whatever the writer still buffered is lost along with the file.
                    fs.Close()
                Catch ex1 As Exception
                End Try
                Try
                    ' Deletes the partly written file by the same path used to create it. A failed
                    ' delete is ignored so that the counter is still restored.
                    Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(ApplicationDirectory & "\ExportFiles\" & ExportFilename, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                Catch ex1 As Exception
                End Try
                ' The counter goes back once here, matching the single increment at the top.
                ExportFileNumber = ExportFileNumber - 1
            End Try
        Catch ex As Exception
            ' Only failures before the inner Try reach here, such as opening the file or creating
            ' the writer. This handler reports them and restores the counter.
            MsgBox(ex.ToString)
            ExportFileNumber = ExportFileNumber - 1
        End Try

    End Sub
#End Region

End Class
