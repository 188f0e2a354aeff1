' Builds one XML report for the fund manager whose code is typed in txtCode. It reads that
' manager's row from the AIFM table through objConn, checks it, and streams the elements through
' an XmlTextWriter into a numbered file under ApplicationDirectory\ExportFiles. Checks run both
' before and during writing. A failed rule shows a message and throws an ApplicationException with
' the text ValidationErrorUser, which the inner Catch recognises so it shows no second message.
' ExportFileNumber is raised by one before the file name is built and lowered again on each
' failure path, so only a file that passes FileValidation keeps its number, and that number is
' then stored in AIFMLastFileNo.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.IO
Imports System.Xml

Partial Public Class frmAIFM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments. Its input comes from txtCode, the AIFM and AIFMAssumptions tables and
    ''' the form-level ExportFileNumber, and its output is the file named in ExportFilename. On
    ''' success the form closes; on failure the form stays open and ExportFileNumber is restored.
    ''' </summary>
    Private Sub CreateXMLfileAIFM()
        ' Holds the AIFM row being exported. Only the first row returned is used, because the loop
        ' body ends with Exit For.
        Dim dr As DataRow

        Try
            ' Creates the export folder on first use. A failure here is only reported and the
            ' method carries on, so opening the file below then fails into the outer Catch.
            If My.Computer.FileSystem.DirectoryExists(ApplicationDirectory & "\ExportFiles") = False Then
                MkDir(ApplicationDirectory & "\ExportFiles")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            ' fs is declared here, outside the inner Try, so that both the inner Catch and the
            ' validation-failure branch can close it before deleting the file.
            Dim xmlAIFMrecordInfo As XmlTextWriter
            Dim fs As FileStream

            ' Raised before the file name is built so that the name carries the new number; each
            ' failure path below subtracts one again. Example: a stored value of 5 gives file
            ' number 000006.
            ExportFileNumber = ExportFileNumber + 1

            Dim mfmAccountNo As String = txtCode.Text.Trim
            ' Backslashes in the code would act as folder separators in the path, so they are
            ' replaced with hyphens for the file name only; the database lookup below still uses
            ' the code as typed.
            Dim mfmAccNo As String = mfmAccountNo.Replace("\", "-")
            ' Example: code AB\12 with ExportFileNumber 6 gives AB-12_DATMAN_CY_000006_, followed
            ' by the two-digit current year and .xml.
            ExportFilename = mfmAccNo & "_DATMAN_CY_" & Format(ExportFileNumber, "000000") & "_" & Format(Now(), "yy") & ".xml"
            ' FileMode.Create replaces any existing file of the same name, so a reused number
            ' overwrites the earlier file.
            fs = New FileStream(ApplicationDirectory & "\ExportFiles\" & ExportFilename, FileMode.Create)

            ' The writer writes into fs, and both are closed explicitly at the end of the success
            ' path.
            xmlAIFMrecordInfo = New XmlTextWriter(fs, System.Text.Encoding.UTF8)

            Try
                With xmlAIFMrecordInfo
                    'Create XML document
                    .Formatting = Formatting.Indented
                    ' Because an encoding is passed to the writer, the XML declaration written
                    ' here names UTF-8.
                    .WriteStartDocument()
                    'Comments go here
                    .WriteComment("XML report created with DALDEVIK AIFMD Reporter V2")
                    'Create the root element
                    .WriteStartElement("AIFMReportingInfo")
                    ' Declares the xsi namespace prefix on the root element before the schema
                    ' location attribute that uses it.
                    .WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                    .WriteAttributeString("xsi:noNamespaceSchemaLocation", "AIFMD_DATMAN_V1.2.xsd")
                    .WriteAttributeString("ReportingMemberState", "CY")
                    ' Joins the date and time parts around a literal T, giving the form
                    ' yyyy-MM-ddTHH:mm:ss.
                    .WriteAttributeString("CreationDateAndTime", _
                                    Format(Now(), "yyyy-MM-dd") & "T" & Format(Now(), "HH:mm:ss"))
                    .WriteAttributeString("Version", "1.0")

                    Dim dtAIFMS As DataTable
                    dtAIFMS = New DataTable
                    Dim objCommand As OleDbCommand
                    Dim strSQL As String
                    ' The ? placeholder is filled by position, and OLE DB ignores the parameter
                    ' name given below. The value is the trimmed code with its backslashes kept.
                    strSQL = "SELECT * FROM AIFM WHERE AIFMcode=?"

                    objCommand = New OleDb.OleDbCommand(strSQL, objConn)
                    objCommand.CommandType = CommandType.Text
                    objCommand.Parameters.AddWithValue("@AIFMcode", mfmAccountNo)
                    With New OleDbDataAdapter(objCommand)
                        ' AddWithKey copies primary key information into the DataTable schema
                        ' while it fills.
                        .MissingSchemaAction = MissingSchemaAction.AddWithKey
                        .Fill(dtAIFMS)
                    End With
                    objCommand = Nothing

                    ' An unknown code ends the export through the Else branch at the end of this
                    ' block.
                    If dtAIFMS.Rows.Count > 0 Then
                        ' Exit For at the end of the body means only the first matching row is
                        ' written, so the report holds one AIFMRecordInfo element.
                        For Each dr In dtAIFMS.Rows

                            If CInt(dr.Item("AIFMExtended")) = 1 Then
                            End If
                            ' A section flag of 0 blocks the export. Each rule here uses the same
                            ' pattern: a message box, then an ApplicationException whose text
                            ' ValidationErrorUser tells the inner Catch not to show a second
                            ' message.
                            If dr.Item("AIFMSectionA") = 0 Then
                                MsgBox("You have to complete the Header section.", MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If

                            If dr.Item("AIFMSectionC") = 0 Then
                                MsgBox("You have to complete the AIFM Details section.", MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If

                            ' Requires the five market amounts never to increase from rank 1 to
                            ' rank 5. Equal neighbours pass because only a strict greater-than
                            ' fails. Example: 500, 300, 300, 100, 0 passes, while 500, 300, 400
                            ' fails because rank 3 exceeds rank 2.
                            If dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount5") > dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount4") _
                                OrElse dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount4") > dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount3") _
                                OrElse dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount3") > dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount2") _
                                OrElse dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount2") > dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount1") Then
                                MsgBox("The reported values in Principal Markets are not consistent with the ranking.", MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If

                            ' Applies the same non-increasing rule to the five instrument amounts.
                            If dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount5") > dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount4") _
                                OrElse dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount4") > dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount3") _
                                OrElse dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount3") > dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount2") _
                                OrElse dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount2") > dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount1") Then
                                MsgBox("The reported values in Principal Instruments are not consistent with the ranking.", MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If


                            ' The FX cross-check runs only when the base currency is non-empty and
                            ' differs from EUR.
                            If dr.Item("AIFMBaseCurrencyDescriptionBaseCurrency").ToString.Trim.Length > 0 Then
                                If dr.Item("AIFMBaseCurrencyDescriptionBaseCurrency").ToString.Trim <> "EUR" Then
                                    ' The zero euro amount is tested first so that the division
                                    ' below never divides by zero. In that case the base-currency
                                    ' amount must also be zero.
                                    If dr.Item("AUMAmountInEuro") <> 0 Then
                                        ' Both sides are formatted to four decimals and compared
                                        ' as text, so the rate implied by the two amounts must
                                        ' match the stored rate to four places. Example: 1,100,000
                                        ' in base currency over 1,000,000 in euro gives 1.1000,
                                        ' which passes only if FXEURRate also formats as 1.1000.
                                        If VB.Format(dr.Item("AIFMBaseCurrencyDescriptionAUMAmountInBaseCurrency") / dr.Item("AUMAmountInEuro"), "0.0000") <> VB.Format(dr.Item("AIFMBaseCurrencyDescriptionFXEURRate"), "0.0000") Then
                                            MsgBox("The total AuM amount in base currency is not consistent with the  total AuM amount in Euro.", MsgBoxStyle.Critical)
                                            Throw New ApplicationException("ValidationErrorUser")
                                        End If
                                    Else
                                        If dr.Item("AIFMBaseCurrencyDescriptionAUMAmountInBaseCurrency") <> 0 Then
                                            MsgBox("The total AuM amount in base currency is not consistent with the  total AuM amount in Euro (zero).", MsgBoxStyle.Critical)
                                            Throw New ApplicationException("ValidationErrorUser")
                                        End If
                                    End If
                                End If
                            End If
                            ' From here the record is written field by field. Checks that fail
                            ' further down stop the export midway, and the Catch deletes the
                            ' partly written file.
                            .WriteStartElement("AIFMRecordInfo")

                            '   AIFMRecordInfo

                            .WriteElementString("FilingType", dr.Item("AIFMFilingType").ToString.Trim)
                            ' Values passed straight from the row rely on implicit conversion to
                            ' String, which formats numbers with the current culture.
                            .WriteElementString("AIFMContentType", dr.Item("AIFMContentType"))
                            ' The yyyy-MM-dd pattern writes the date with no time part.
                            .WriteElementString("ReportingPeriodStartDate", Format(dr.Item("ReportingPeriodStartDate"), "yyyy-MM-dd"))
                            .WriteElementString("ReportingPeriodEndDate", Format(dr.Item("ReportingPeriodEndDate"), "yyyy-MM-dd"))
                            .WriteElementString("ReportingPeriodType", dr.Item("ReportingPeriodType").ToString.Trim)
                            .WriteElementString("ReportingPeriodYear", dr.Item("ReportingPeriodYear"))

                            ' The change block is written when a frequency code is present or the
                            ' contents code is above zero. Either one makes the change quarter
                            ' mandatory, and a blank quarter stops the export after the other
                            ' change elements have been written.
                            If dr.Item("AIFMReportingObligationChangeFrequencyCode").ToString.Trim.Length > 0 _
                                Or (dr.Item("AIFMReportingObligationChangeContentsCode") > 0) Then
                                If dr.Item("AIFMReportingObligationChangeFrequencyCode").ToString.Trim.Length > 0 Then
                                    .WriteElementString("AIFMReportingObligationChangeFrequencyCode", dr.Item("AIFMReportingObligationChangeFrequencyCode").ToString.Trim)
                                End If
                                If dr.Item("AIFMReportingObligationChangeContentsCode") > 0 Then
                                    .WriteElementString("AIFMReportingObligationChangeContentsCode", dr.Item("AIFMReportingObligationChangeContentsCode").ToString.Trim)
                                End If
                                If dr.Item("AIFMReportingObligationChangeQuarter").ToString.Trim.Length > 0 Then
                                    .WriteElementString("AIFMReportingObligationChangeQuarter", dr.Item("AIFMReportingObligationChangeQuarter").ToString.Trim)
                                Else
                                    MsgBox("Reporting Obligation Change Quarter cannot be empty.", MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If

                            End If

                            ' Database flags map to XML booleans: 0 becomes false and any other
                            ' value becomes true. AIFMEEAFlag and AIFMNoReportingFlag below use
                            ' the same mapping.
                            If dr.Item("AIFMLastReportingFlag") = 0 Then
                                .WriteElementString("LastReportingFlag", "false")
                            Else
                                .WriteElementString("LastReportingFlag", "true")
                            End If

                            'question sheets
                            Dim dtAssumptions As DataTable
                            dtAssumptions = New DataTable
                            Dim objCommand3 As OleDbCommand
                            Dim strSQL3 As String
                            ' The query has no filter, so every stored assumption is written,
                            ' sorted by QuestionNumber, whichever manager is being exported.
                            strSQL3 = "SELECT * FROM AIFMAssumptions ORDER BY QuestionNumber"

                            objCommand3 = New OleDb.OleDbCommand(strSQL3, objConn)
                            objCommand3.CommandType = CommandType.Text
                            With New OleDbDataAdapter(objCommand3)
                                .MissingSchemaAction = MissingSchemaAction.AddWithKey
                                .Fill(dtAssumptions)
                            End With
                            objCommand3 = Nothing

                            ' With no assumption rows, the Assumptions element is left out
                            ' entirely rather than written empty.
                            If dtAssumptions.Rows.Count > 0 Then

                                .WriteStartElement("Assumptions")

                                For Each dr3 As DataRow In dtAssumptions.Rows

                                    .WriteStartElement("Assumption")
                                    .WriteElementString("QuestionNumber", dr3.Item("QuestionNumber"))
                                    .WriteElementString("AssumptionDescription", dr3.Item("AssumptionDescription").ToString.Trim)

                                    .WriteEndElement()

                                Next

                                .WriteEndElement()

                            End If

                            'end question sheets

                            .WriteElementString("AIFMReportingCode", dr.Item("AIFMReportingCode"))
                            .WriteElementString("AIFMJurisdiction", dr.Item("AIFMJurisdiction").ToString.Trim)
                            ' The national code comes from the AIFMcode column, which is the value
                            ' matched against txtCode in the first query.
                            .WriteElementString("AIFMNationalCode", dr.Item("AIFMcode").ToString.Trim)
                            .WriteElementString("AIFMName", dr.Item("AIFMName").ToString.Trim)
                            If dr.Item("AIFMEEAFlag") = 0 Then
                                .WriteElementString("AIFMEEAFlag", "false")
                            Else
                                .WriteElementString("AIFMEEAFlag", "true")
                            End If
                            If dr.Item("AIFMNoReportingFlag") = 0 Then
                                .WriteElementString("AIFMNoReportingFlag", "false")
                            Else
                                .WriteElementString("AIFMNoReportingFlag", "true")
                            End If
                            '<AIFMCompleteDescription>
                            .WriteStartElement("AIFMCompleteDescription")
                            '<AIFMIdentifier>
                            If dr.Item("AIFMIdentifierBIC").ToString.Trim.Length > 0 _
                                Or dr.Item("AIFMIdentifierLEI").ToString.Trim.Length > 0 _
                                Or dr.Item("OldAIFMIdentifierNCACode").ToString.Trim.Length > 0 _
                                Or dr.Item("OldAIFMIdentifierNCACountryCode").ToString.Trim.Length > 0 Then

                                ' The identifier block is written if the BIC, LEI, old national
                                ' code or old country code is filled. Inside it, LEI comes before
                                ' BIC, and the former-authority block comes last.
                                .WriteStartElement("AIFMIdentifier")
                                ' Each identifier is written only when its column is neither
                                ' DBNull nor blank after trimming.
                                If Not IsDBNull(dr.Item("AIFMIdentifierLEI")) Then
                                    If dr.Item("AIFMIdentifierLEI").ToString.Trim.Length > 0 Then
                                        .WriteElementString("AIFMIdentifierLEI", dr.Item("AIFMIdentifierLEI").ToString.Trim)
                                    End If
                                End If
                                If Not IsDBNull(dr.Item("AIFMIdentifierBIC")) Then
                                    If dr.Item("AIFMIdentifierBIC").ToString.Trim.Length > 0 Then
                                        .WriteElementString("AIFMIdentifierBIC", dr.Item("AIFMIdentifierBIC").ToString.Trim)
                                    End If
                                End If

                                ' The former-authority block depends on the country code. Once the
                                ' country code is present, the old national code is also required,
                                ' and if it is missing the export stops with the block half
                                ' written.
                                If Not IsDBNull(dr.Item("OldAIFMIdentifierNCACountryCode")) Then
                                    If dr.Item("OldAIFMIdentifierNCACountryCode").ToString.Trim.Length > 0 Then
                                        .WriteStartElement("OldAIFMIdentifierNCA")
                                        .WriteElementString("ReportingMemberState", dr.Item("OldAIFMIdentifierNCACountryCode").ToString.Trim)
                                        If Not IsDBNull(dr.Item("OldAIFMIdentifierNCACode")) AndAlso dr.Item("OldAIFMIdentifierNCACode").ToString.Trim.Length > 0 Then
                                            .WriteElementString("AIFMNationalCode", dr.Item("OldAIFMIdentifierNCACode").ToString.Trim)
                                        Else
                                            MsgBox("You have to specify the Former country code for the Fund Manager identifier.", MsgBoxStyle.Critical)
                                            Throw New ApplicationException("ValidationErrorUser")
                                        End If

                                        .WriteEndElement()
                                        '</OldAIFMIdentifierNCA>
                                    End If
                                End If
                                .WriteEndElement()
                                '</AIFMIdentifier>
                            End If

                            ' percentMax carries the amount of the previous ranked market.
                            ' percentFirstType becomes NOT once any rank has market code type NOT.
                            ' Together they enforce the ordering while the five ranks are written.
                            Dim percentMax As Double = 0
                            Dim percentFirstType As String = ""
                            .WriteStartElement("AIFMPrincipalMarkets")

                            .WriteStartElement("AIFMFivePrincipalMarket")
                            ' The integer rank reaches the String parameter through implicit
                            ' conversion, so 1 is written as the text 1.
                            .WriteElementString("Ranking", 1)
                            .WriteStartElement("MarketIdentification")
                            .WriteElementString("MarketCodeType", dr.Item("AIFMFivePrincipalMarketMarketCodeType1").ToString.Trim)
                            ' MarketCode is written only for code type MIC; other types carry only
                            ' the type element.
                            If dr.Item("AIFMFivePrincipalMarketMarketCodeType1").ToString.Trim = "MIC" Then
                                .WriteElementString("MarketCode", dr.Item("AIFMFivePrincipalMarketMarketCode1").ToString.Trim)
                            End If
                            .WriteEndElement()
                            ' A rank with code type NOT gets no AggregatedValueAmount and sets the
                            ' flag that forbids any later rank from having an amount.
                            If dr.Item("AIFMFivePrincipalMarketMarketCodeType1").ToString.Trim <> "NOT" Then
                                .WriteElementString("AggregatedValueAmount", dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount1"))
                                percentMax = dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount1")
                            Else
                                percentFirstType = "NOT"
                            End If
                            .WriteEndElement()
                            .WriteStartElement("AIFMFivePrincipalMarket")
                            .WriteElementString("Ranking", 2)
                            .WriteStartElement("MarketIdentification")
                            .WriteElementString("MarketCodeType", dr.Item("AIFMFivePrincipalMarketMarketCodeType2").ToString.Trim)
                            If dr.Item("AIFMFivePrincipalMarketMarketCodeType2").ToString.Trim = "MIC" Then
                                .WriteElementString("MarketCode", dr.Item("AIFMFivePrincipalMarketMarketCode2").ToString.Trim)
                            End If
                            .WriteEndElement()
                            If dr.Item("AIFMFivePrincipalMarketMarketCodeType2").ToString.Trim <> "NOT" Then
                                ' Fails if an earlier rank was NOT or if this amount exceeds the
                                ' previous one.
                                If percentFirstType = "NOT" Or dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount2") > percentMax Then

                                    MsgBox("Principal markets are not in the correct order.", MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If
                                .WriteElementString("AggregatedValueAmount", dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount2"))
                                ' The previous amount is updated only for ranks that carry an
                                ' amount; a NOT rank leaves it unchanged.
                                percentMax = dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount2")
                            Else
                                percentFirstType = "NOT"
                            End If
                            .WriteEndElement()
                            .WriteStartElement("AIFMFivePrincipalMarket")
                            .WriteElementString("Ranking", 3)
                            .WriteStartElement("MarketIdentification")
                            .WriteElementString("MarketCodeType", dr.Item("AIFMFivePrincipalMarketMarketCodeType3").ToString.Trim)
                            If dr.Item("AIFMFivePrincipalMarketMarketCodeType3").ToString.Trim = "MIC" Then
                                .WriteElementString("MarketCode", dr.Item("AIFMFivePrincipalMarketMarketCode3").ToString.Trim)
                            End If
                            .WriteEndElement()
                            If dr.Item("AIFMFivePrincipalMarketMarketCodeType3").ToString.Trim <> "NOT" Then
                                ' Example: ranks 1 to 3 of 500, 300 and NOT pass, but 500, NOT,
                                ' 200 fails here at rank 3, because the flag set at rank 2 stays
                                ' set.
                                If percentFirstType = "NOT" Or dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount3") > percentMax Then

                                    MsgBox("Principal markets are not in the correct order.", MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If
                                .WriteElementString("AggregatedValueAmount", dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount3"))
                                percentMax = dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount3")
                            Else
                                percentFirstType = "NOT"
                            End If
                            .WriteEndElement()
                            .WriteStartElement("AIFMFivePrincipalMarket")
                            .WriteElementString("Ranking", 4)
                            .WriteStartElement("MarketIdentification")
                            .WriteElementString("MarketCodeType", dr.Item("AIFMFivePrincipalMarketMarketCodeType4").ToString.Trim)
                            If dr.Item("AIFMFivePrincipalMarketMarketCodeType4").ToString.Trim = "MIC" Then
                                .WriteElementString("MarketCode", dr.Item("AIFMFivePrincipalMarketMarketCode4").ToString.Trim)
                            End If
                            .WriteEndElement()
                            If dr.Item("AIFMFivePrincipalMarketMarketCodeType4").ToString.Trim <> "NOT" Then
                                If percentFirstType = "NOT" Or dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount4") > percentMax Then

                                    MsgBox("Principal markets are not in the correct order.", MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If
                                .WriteElementString("AggregatedValueAmount", dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount4"))
                                percentMax = dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount4")
                            Else
                                percentFirstType = "NOT"
                            End If
                            .WriteEndElement()
                            .WriteStartElement("AIFMFivePrincipalMarket")
                            .WriteElementString("Ranking", 5)
                            .WriteStartElement("MarketIdentification")
                            .WriteElementString("MarketCodeType", dr.Item("AIFMFivePrincipalMarketMarketCodeType5").ToString.Trim)
                            If dr.Item("AIFMFivePrincipalMarketMarketCodeType5").ToString.Trim = "MIC" Then
                                .WriteElementString("MarketCode", dr.Item("AIFMFivePrincipalMarketMarketCode5").ToString.Trim)
                            End If
                            .WriteEndElement()
                            If dr.Item("AIFMFivePrincipalMarketMarketCodeType5").ToString.Trim <> "NOT" Then
                                If percentFirstType = "NOT" Or dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount5") > percentMax Then

                                    MsgBox("Principal markets are not in the correct order.", MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If

                                ' Rank 5 is the last, so its amount is written without updating
                                ' percentMax.
                                .WriteElementString("AggregatedValueAmount", dr.Item("AIFMFivePrincipalMarketAggregatedValueAmount5"))
                            End If
                            .WriteEndElement()

                            ' Closes AIFMPrincipalMarkets after exactly five
                            ' AIFMFivePrincipalMarket children, whatever the data holds.
                            .WriteEndElement()

                            ' Separate trackers for the instruments. They follow the same rules as
                            ' the markets, with NTA_NTA_NOTA in place of NOT, and an instrument
                            ' rank carries only a SubAssetType, not a market code.
                            Dim percent As Double = 0
                            Dim percentFirst As String = ""

                            .WriteStartElement("AIFMPrincipalInstruments")
                            .WriteStartElement("AIFMPrincipalInstrument")
                            .WriteElementString("Ranking", 1)
                            .WriteElementString("SubAssetType", dr.Item("AIFMPrincipalInstrumentsSubAssetType1").ToString.Trim)
                            ' In VB, = binds tighter than Not, so Not x = y reads as Not (x = y),
                            ' an ordinary inequality test.
                            If Not dr.Item("AIFMPrincipalInstrumentsSubAssetType1").ToString.Trim = "NTA_NTA_NOTA" Then
                                .WriteElementString("AggregatedValueAmount", dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount1"))
                                percent = dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount1")
                            Else
                                percentFirst = "NTA_NTA_NOTA"
                            End If
                            .WriteEndElement()
                            .WriteStartElement("AIFMPrincipalInstrument")
                            .WriteElementString("Ranking", 2)
                            .WriteElementString("SubAssetType", dr.Item("AIFMPrincipalInstrumentsSubAssetType2").ToString.Trim)
                            If Not dr.Item("AIFMPrincipalInstrumentsSubAssetType2").ToString.Trim = "NTA_NTA_NOTA" Then
                                ' Example: amounts 800 then 900 fail here at rank 2, because 900
                                ' is greater than 800.
                                If percentFirst = "NTA_NTA_NOTA" Or dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount2") > percent Then

                                    MsgBox("Principal instruments are not in the correct order.", MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If
                                .WriteElementString("AggregatedValueAmount", dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount2"))
                                percent = dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount2")
                            Else
                                percentFirst = "NTA_NTA_NOTA"
                            End If
                            .WriteEndElement()
                            .WriteStartElement("AIFMPrincipalInstrument")
                            .WriteElementString("Ranking", 3)
                            .WriteElementString("SubAssetType", dr.Item("AIFMPrincipalInstrumentsSubAssetType3").ToString.Trim)
                            If Not dr.Item("AIFMPrincipalInstrumentsSubAssetType3").ToString.Trim = "NTA_NTA_NOTA" Then
                                If percentFirst = "NTA_NTA_NOTA" Or dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount3") > percent Then

                                    MsgBox("Principal instruments are not in the correct order.", MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If
                                .WriteElementString("AggregatedValueAmount", dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount3"))
                                percent = dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount3")
                            Else
                                percentFirst = "NTA_NTA_NOTA"
                            End If
                            .WriteEndElement()
                            .WriteStartElement("AIFMPrincipalInstrument")
                            .WriteElementString("Ranking", 4)
                            .WriteElementString("SubAssetType", dr.Item("AIFMPrincipalInstrumentsSubAssetType4").ToString.Trim)
                            If Not dr.Item("AIFMPrincipalInstrumentsSubAssetType4").ToString.Trim = "NTA_NTA_NOTA" Then
                                If percentFirst = "NTA_NTA_NOTA" Or dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount4") > percent Then

                                    MsgBox("Principal instruments are not in the correct order.", MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If
                                .WriteElementString("AggregatedValueAmount", dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount4"))
                                percent = dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount4")
                            Else
                                percentFirst = "NTA_NTA_NOTA"
                            End If
                            .WriteEndElement()
                            .WriteStartElement("AIFMPrincipalInstrument")
                            .WriteElementString("Ranking", 5)
                            .WriteElementString("SubAssetType", dr.Item("AIFMPrincipalInstrumentsSubAssetType5").ToString.Trim)
                            If Not dr.Item("AIFMPrincipalInstrumentsSubAssetType5").ToString.Trim = "NTA_NTA_NOTA" Then
                                If percentFirst = "NTA_NTA_NOTA" Or dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount5") > percent Then

                                    MsgBox("Principal instruments are not in the correct order.", MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If
                                ' Rank 5 is the last, so its amount is written without updating
                                ' percent.
                                .WriteElementString("AggregatedValueAmount", dr.Item("AIFMPrincipalInstrumentsAggregatedValueAmount5"))
                            End If
                            .WriteEndElement()

                            .WriteEndElement()

                            ' AUMAmountInEuro sits outside the base-currency block and is written
                            ' for every currency, including EUR.
                            .WriteElementString("AUMAmountInEuro", dr.Item("AUMAmountInEuro"))

                            .WriteStartElement("AIFMBaseCurrencyDescription")
                            .WriteElementString("BaseCurrency", dr.Item("AIFMBaseCurrencyDescriptionBaseCurrency").ToString.Trim)
                            .WriteElementString("AUMAmountInBaseCurrency", dr.Item("AIFMBaseCurrencyDescriptionAUMAmountInBaseCurrency"))
                            ' FX elements are skipped only when the base currency is EUR in any
                            ' letter case, so an empty base currency still gets them.
                            If dr.Item("AIFMBaseCurrencyDescriptionBaseCurrency").ToString.Trim.ToUpper <> "EUR" Then
                                .WriteElementString("FXEURReferenceRateType", dr.Item("AIFMBaseCurrencyDescriptionFXEURReferenceRateType").ToString.Trim)
                                ' Commas are swapped for dots so that a rate whose text uses a
                                ' decimal comma still appears with a dot in the XML.
                                .WriteElementString("FXEURRate", dr.Item("AIFMBaseCurrencyDescriptionFXEURRate").ToString.Replace(",", "."))
                                ' When the reference rate type is anything other than ECB, a
                                ' free-text description of the rate source is added.
                                If dr.Item("AIFMBaseCurrencyDescriptionFXEURReferenceRateType") <> "ECB" Then
                                    .WriteElementString("FXEUROtherReferenceRateDescription", dr.Item("AIFMBaseCurrencyDescriptionFXEUROtherReferenceRateDescription").ToString.Trim)
                                End If
                            End If

                            .WriteEndElement()
                            '</AIFMBaseCurrencyDescription>

                            .WriteEndElement()
                            '</AIFMCompleteDescription>

                            .WriteEndElement()
                            '</AIFMRecordInfo>

                            Exit For
                        Next
                    Else
                        ' Reached when no AIFM row matches the typed code. The throw sends control
                        ' to the inner Catch, which deletes the file that so far holds only the
                        ' opening of the root element.
                        MsgBox("No data found in database.", MsgBoxStyle.Critical)
                        Throw New ApplicationException("ValidationErrorUser")
                    End If


                    ' Closes the root element. The writer is then flushed and closed, and the
                    ' stream closed, so the finished file is on disk before its name is passed to
                    ' FileValidation.
                    .WriteEndElement()
                    '</AIFMReportingInfo>
                    'Write XML out to file and close the file
                    .Flush()

                    .Close()
                    fs.Close()

                    ' FileValidation returns a string whose first character is 0 when the file
                    ' passes. Any other first character marks a failure, and the rest of the
                    ' string is the message shown to the user.
                    Dim strError As String
                    strError = FileValidation(ExportFilename)
                    If strError.Substring(0, 1) = "0" Then
                        '***
                        '*** Update last file number
                        '***
                        Dim strUpdate As String
                        Dim objCommandUpdate As OleDbCommand

                        ' Stores the number of the file just produced in the AIFMLastFileNo
                        ' column. The value is a whole number placed directly into the SQL text.
                        strUpdate = "UPDATE AIFM SET [AIFMLastFileNo]=" & ExportFileNumber & ";"

                        objCommandUpdate = New OleDb.OleDbCommand(strUpdate, objConn)
                        objCommandUpdate.ExecuteNonQuery()

                        MsgBox("Succesfully created file " & ExportFilename & ".", MsgBoxStyle.Information)

                        ' The form closes only after a successful export; every failure path
                        ' leaves it open.
                        Me.Close()

                    Else
                        ' The file failed validation, so it is removed and its number released.
                        ' The stream was already closed above, and the second close sits in a Try
                        ' so that any error from it is ignored.
                        MsgBox(strError.Substring(1), MsgBoxStyle.Critical)
                        Try
                            fs.Close()
                        Catch ex12 As Exception
                        End Try
                        Try
                            ' DeletePermanently bypasses the recycle bin, and OnlyErrorDialogs
                            ' shows a dialog only if the delete fails. The empty Catch lets the
                            ' method finish either way.
                            FileIO.FileSystem.DeleteFile(ApplicationDirectory & "\ExportFiles\" & ExportFilename, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                        Catch ex21 As Exception

                        End Try
                        ' Releases the number so that the next attempt produces the same file name
                        ' again.
                        ExportFileNumber = ExportFileNumber - 1
                        Exit Sub
                    End If


                End With
            Catch ex1 As Exception
                ' Validation failures have already shown their own message, so only other errors,
                ' such as database or writer exceptions, are shown here.
                If ex1.Message <> "ValidationErrorUser" Then
                    MsgBox(ex1.Message)
                End If
                Try
                    ' fs may already be closed, or the writer may have stopped inside an element.
                    ' Closing it again inside a Try lets the cleanup continue so the partial file
                    ' can be deleted.
                    fs.Close()
                Catch ex12 As Exception
                End Try
                Try
                    FileIO.FileSystem.DeleteFile(ApplicationDirectory & "\ExportFiles\" & ExportFilename, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                Catch ex21 As Exception

                End Try
                ' Gives back the number taken at the start, as each failure path does.
                ExportFileNumber = ExportFileNumber - 1
                Exit Sub

            End Try

        Catch ex As Exception
            ' Errors raised before the inner Try, such as failing to open the file, show the full
            ' exception text and give the file number back.
            MsgBox(ex.ToString)
            ExportFileNumber = ExportFileNumber - 1
        End Try

    End Sub

End Class
