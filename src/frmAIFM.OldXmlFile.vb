Imports System.IO
Imports System.Xml
Imports System.Text
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Threading.Thread

Partial Public Class frmAIFM
    Inherits System.Windows.Forms.Form

#Region "Create XML file"
    ''' <summary>
    ''' Builds the report file in one pass and stops at the first failed check. It writes the
    ''' manager record, then one record per fund. Every check shows a message box and throws an
    ''' ApplicationException whose message is "ValidationErrorUser". The inner Catch uses that
    ''' message to tell these checks apart from other exceptions, so any new check must use the same
    ''' message text.
    ''' </summary>
    Private Sub CreateXMLfile_old()
        ' The method runs two Try blocks one after the other. The first only prepares the output
        ' folder. The second does all the reading, writing, validation and cleanup, and it relies
        ' on nothing from the first except that the folder may now exist.
        Try
            ' A failure while creating the folder is only shown to the user. The export still goes
            ' on and fails at the FileStream if the folder is missing.
            If Not My.Computer.FileSystem.DirectoryExists("ExportFiles") Then
                ' MkDir is the Visual Basic runtime call, and it raises an exception when the
                ' directory cannot be created. The Catch below turns that exception into a message
                ' box and lets the method carry on.
                MkDir("ExportFiles")
            End If

        Catch ex As Exception
            ' Only ex.Message is shown here. The outer handler at the end of the method shows the
            ' full exception text with ex.ToString, which includes the exception type and the call
            ' stack.
            MsgBox(ex.Message)
        End Try

        ' This outer Try handles failures that happen before the inner Try starts, mainly building
        ' the file name and opening the FileStream and the XmlTextWriter. Exceptions raised inside
        ' the inner Try are handled by the inner Catch. In this outer path the incremented file
        ' number is not stepped back, because only the inner Catch does that.
        Try
            ' The number goes up before the file name is built, so this run's file carries the new
            ' number. The same value is later saved in AIFMLastFileNo, and it is taken back in the
            ' Catch when a validation check fails.
            ExportFileNumber = ExportFileNumber + 1
            ' The trimmed code from the text box is used in three places: the file name, the
            ' AIFMcode attribute on the root element, and the lookup parameter for the AIFM table.
            ' All three therefore always agree.
            Dim AIFMcode As String = txtCode.Text.Trim
            ' NoUsers is set from the manager row before the fund loop reads it. When no manager
            ' row is found, the method exits before the fund loop, so this starting value of 0 is
            ' never used to choose the individual block.
            Dim NoUsers As Integer = 0

            ' safeFilename holds a copy of the code with backslashes replaced. AIFMcode itself
            ' stays unchanged, so the XML attribute and the database lookup still use the code
            ' exactly as typed, apart from trimming.
            Dim safeFilename As String
            ' Only backslashes are replaced. Any other character in the code goes into the file
            ' name unchanged.
            safeFilename = AIFMcode.Replace("\", "-")

            ' The file name is the trimmed manager code, then "_AIFSEC_CY_", then the number
            ' padded to six digits, then "_" and the two-digit current year. For example, code
            ' "AB\12" with number 7 gives "AB-12_AIFSEC_CY_000007_" followed by the year and
            ' ".xml". A backslash in the code would otherwise be read as a folder separator.
            ExportFilename = safeFilename & "_AIFSEC_CY_" & Format(ExportFileNumber, "000000") & "_" & Format(Now, "yy") & ".xml"
            ' FileMode.Create replaces an existing file with the same name without warning. The
            ' ExportFiles folder must already exist, or this line throws and control passes to the
            ' outer Catch.
            Dim FilStream As New FileStream(ApplicationDirectory & "\ExportFiles\" & ExportFilename, FileMode.Create)
            ' The writer wraps the FileStream and encodes its output as UTF-8, so the XML
            ' declaration written below names UTF-8 as the encoding. Every element from here on
            ' goes through this writer, and the writer is the only place where element nesting is
            ' tracked.
            Dim XmlExport As New XmlTextWriter(FilStream, System.Text.Encoding.UTF8)

            ' The inner Try covers everything from the XML header up to the database update. Any
            ' exception raised here ends in the inner Catch, which deletes the partial file. That
            ' includes a validation stop, a missing column, and a null value that cannot be
            ' converted.
            Try
                'Write the Xml
                XmlExport.Formatting = Formatting.Indented 'White spaces
                ' The writer encodes text as UTF-8 with indented output. The declaration is
                ' written first so it stays the first line of the file.
                XmlExport.WriteStartDocument() 'XML declaration
                ' The comment is written after the declaration and before the root element, so it
                ' sits at document level and not inside AIFMReportingInfo.
                XmlExport.WriteComment("XML report created with AIFMD Reporter")

                'Generate XML Structure
                XmlExport.WriteStartElement("AIFMReportingInfo") 'Start AIFMReportingInfo
                'XML Schema
                XmlExport.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                ' The "xsi" prefix used here comes from the namespace declared just above. Keep
                ' the two together, or the prefix will have no declaration in the file.
                XmlExport.WriteAttributeString("xsi:noNamespaceSchemaLocation", "AIFMD.xsd")
                ' The root attribute carries the same trimmed code that was used for the lookup
                ' and the file name.
                XmlExport.WriteAttributeString("AIFMcode", AIFMcode)
                ' The date uses a four-digit year, a two-digit month and a two-digit day, joined
                ' by hyphens, whatever the user's regional date settings are.
                XmlExport.WriteAttributeString("CreationDate", Format(Now, "yyyy-MM-dd"))
                ' HH gives a 24-hour clock, so afternoon hours are written as 13 to 23 with no AM
                ' or PM marker. Minutes and seconds are always two digits.
                XmlExport.WriteAttributeString("CreationTime", Format(Now, "HH:mm:ss"))
                ' With the custom format "+00", a value of 2 is written as "+02".
                XmlExport.WriteAttributeString("CreationTimeOffset", Format(DefaultTimeIdentifier, "+00"))
                ' The version attribute is a fixed literal. It does not come from the database or
                ' from the form.
                XmlExport.WriteAttributeString("Version", "1.0")

                ' Retreive AIFM Data 
                Dim AIFMData As New DataTable
                Dim cmdAIFM As OleDbCommand
                Dim myAIFMSql As String

                ' "?" is a positional OLE DB placeholder. The name given to AddWithValue is
                ' ignored, so parameters must be added in the same order as the question marks in
                ' the SQL.
                myAIFMSql = "SELECT * FROM AIFM WHERE AIFMcode=?"

                ' objConn is the form's connection and is not created in this method. The data
                ' adapter opens it for Fill when it is closed and then puts it back in its earlier
                ' state. The UPDATE at the end runs through ExecuteNonQuery, which needs the
                ' connection already open.
                cmdAIFM = New OleDbCommand(myAIFMSql, objConn)
                ' CommandType.Text marks the string as SQL text, not a table or stored procedure
                ' name. The same setting is repeated on every command in this method.
                cmdAIFM.CommandType = CommandType.Text
                cmdAIFM.Parameters.AddWithValue("@AIFMcode", AIFMcode)

                ' The adapter takes cmdAIFM as its SelectCommand. Only Fill is called, so the
                ' adapter needs no insert, update or delete commands.
                Dim DataAdapterMain As New OleDbDataAdapter(cmdAIFM)
                ' AddWithKey also loads the table's primary key information into the DataTable.
                ' Only the row values are read here.
                DataAdapterMain.MissingSchemaAction = MissingSchemaAction.AddWithKey
                ' Fill adds one DataRow for each matching record. When nothing matches, the table
                ' stays empty and control goes to the Else branch at the end of the manager block,
                ' which shows a message and leaves the method.
                DataAdapterMain.Fill(AIFMData)
                ' Setting the variable to Nothing drops only this local reference. The adapter
                ' still holds the command as its SelectCommand.
                cmdAIFM = Nothing
                ' With no manager row, the method shows a message and exits before any fund data
                ' is read.
                If AIFMData.Rows.Count > 0 Then
                    Dim myRow As DataRow

                    ' Because of the Exit For at the end of the body, the loop body runs at most
                    ' once. myRow is therefore always the first row that Fill returned.
                    For Each myRow In AIFMData.Rows
                        ' NoUsers takes the AIFMExtended value. When it is exactly 1, each fund
                        ' must also have its Individual and Leverage sections complete, and gets a
                        ' full AIFIndividualInfo block. Any other value skips both the checks and
                        ' the block.
                        NoUsers = myRow("AIFMExtended")

                        ' Section flags are numbers where 0 means the section is not complete. The
                        ' comparison relies on late binding, so the column value must be
                        ' convertible to a number.
                        If myRow("AIFMSectionA") = 0 Then ' Header
                            ' The message box is modal and appears before the throw, so the user
                            ' reads the reason first. The exception then unwinds to the inner
                            ' Catch, which recognises the message text and shows no second box.
                            ' Every validation stop in this method follows this same two-step
                            ' pattern.
                            MsgBox("You have to complete the Header section.", MsgBoxStyle.Critical)
                            Throw New ApplicationException("ValidationErrorUser")
                        End If

                        ' VB's Or evaluates both comparisons, so both section columns are read
                        ' even when the first is already 0. If either is 0, the export stops with
                        ' the same message.
                        If myRow("AIFMSectionB") = 0 Or myRow("AIFMSectionC") = 0 Then ' AIFM Details
                            MsgBox("You have to complete the AIFM Details section.", MsgBoxStyle.Critical)
                            Throw New ApplicationException("ValidationErrorUser")
                        End If

                        ' AIFMRecordInfo is opened only after all the manager section checks have
                        ' passed. Later checks in this record, such as the principal-market order,
                        ' can still stop the export with this element open, and the inner Catch
                        ' then deletes the file.
                        XmlExport.WriteStartElement("AIFMRecordInfo")

                        ' Text columns are trimmed before writing, so padding stored in the
                        ' database does not reach the XML.
                        XmlExport.WriteElementString("FilingType", myRow("AIFMFilingType").ToString.Trim)
                        ' The content type is passed as the raw column value, not through
                        ' ToString.Trim. The implicit conversion to String turns a number into its
                        ' text. A DBNull value cannot be converted to String, so that throws, and
                        ' the export ends in the inner Catch as a system error.
                        XmlExport.WriteElementString("AIFMContentType", myRow("AIFMContentType"))
                        ' The reporting period type is trimmed before writing. The year on the
                        ' next line is passed raw, so that column must hold a non-null value that
                        ' can be converted to text.
                        XmlExport.WriteElementString("ReportingPeriodType", myRow("ReportingPeriodType").ToString.Trim)
                        XmlExport.WriteElementString("ReportingPeriodYear", myRow("ReportingPeriodYear"))

                        ' The obligation-change block is written when there is a frequency code, a
                        ' contents code above 0, or both. Either one makes the change quarter
                        ' mandatory.
                        If myRow("AIFMReportingObligationChangeFrequencyCode").ToString.Trim.Length > 0 Or myRow("AIFMReportingObligationChangeContentsCode") > 0 Then
                            ' This test repeats the first half of the outer condition. The outer
                            ' block can be entered through the contents code alone, so the
                            ' frequency code element is written only when that code is actually
                            ' present.
                            If myRow("AIFMReportingObligationChangeFrequencyCode").ToString.Trim.Length > 0 Then
                                XmlExport.WriteElementString("AIFMReportingObligationChangeFrequencyCode", myRow("AIFMReportingObligationChangeFrequencyCode").ToString.Trim)
                            End If


                            ' The contents code is compared as a number through late binding. The
                            ' column must hold a value that converts to a number, even when the
                            ' frequency code was the reason the block was entered.
                            If myRow("AIFMReportingObligationChangeContentsCode") > 0 Then
                                ' Unlike the test above, the written value goes through
                                ' ToString.Trim. The number is therefore written in its plain text
                                ' form with no padding.
                                XmlExport.WriteElementString("AIFMReportingObligationChangeContentsCode", myRow("AIFMReportingObligationChangeContentsCode").ToString.Trim)
                            End If

                            ' An empty quarter stops the export only inside this block. When
                            ' neither change code is set, the quarter is never looked at.
                            If myRow("AIFMReportingObligationChangeQuarter").ToString.Trim.Length > 0 Then
                                XmlExport.WriteElementString("AIFMReportingObligationChangeQuarter", myRow("AIFMReportingObligationChangeQuarter").ToString.Trim)
                            Else
                                MsgBox("Reporting Obligation Change Quarter cannot be empty.", MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If

                        End If

                        ' For this flag and the other 0-tested flags, 0 writes "false" and any
                        ' other value writes "true". The flags tested against 1 further down do
                        ' the opposite: only exactly 1 gives "true".
                        If myRow("AIFMLastReportingFlag") = 0 Then
                            XmlExport.WriteElementString("LastReportingFlag", "false")
                        Else
                            XmlExport.WriteElementString("LastReportingFlag", "true")
                        End If

                        'Assumptions
                        Dim myAssSql As String
                        ' Assumptions are not filtered by manager. The same rows, ordered by
                        ' QuestionNumber, go into every report, and the Assumptions element is
                        ' left out when the table is empty.
                        myAssSql = "SELECT * FROM AIFAssumptions ORDER BY QuestionNumber"

                        ' AssData is a new table for this query. The assumptions are read once per
                        ' manager row, and with the Exit For that means once per export.
                        Dim AssData As New DataTable
                        Dim cmdAss As OleDbCommand

                        cmdAss = New OleDbCommand(myAssSql, objConn)
                        cmdAss.CommandType = CommandType.Text

                        ' MissingSchemaAction.AddWithKey is set on every adapter in this method.
                        ' It affects only the schema added to the DataTable, not which rows are
                        ' returned or their order.
                        Dim DataAdapterAss As New OleDbDataAdapter(cmdAss)
                        DataAdapterAss.MissingSchemaAction = MissingSchemaAction.AddWithKey
                        ' No parameters are added, because the assumptions query has no
                        ' placeholder.
                        DataAdapterAss.Fill(AssData)
                        cmdAss = Nothing
                        If AssData.Rows.Count > 0 Then
                            Dim myAssRow As DataRow
                            ' The Assumptions wrapper is opened before the loop and closed after
                            ' it. All Assumption children therefore sit under one parent, in
                            ' QuestionNumber order.
                            XmlExport.WriteStartElement("Assumptions")
                            For Each myAssRow In AssData.Rows

                                XmlExport.WriteStartElement("Assumption")
                                ' QuestionNumber goes out as the stored value, with no trimming or
                                ' number formatting.
                                XmlExport.WriteElementString("QuestionNumber", myAssRow("QuestionNumber"))
                                ' DBNull.ToString returns an empty string, so a null description
                                ' is written as an empty element rather than left out. The same
                                ' holds for every ToString.Trim field in this method that has no
                                ' IsDBNull guard.
                                XmlExport.WriteElementString("AssumptionDescription", myAssRow("AssumptionDescription").ToString.Trim)
                                XmlExport.WriteEndElement() 'Assumption
                            Next myAssRow
                            XmlExport.WriteEndElement() 'Assumptions
                        End If

                        'AIFMReportingCode
                        XmlExport.WriteElementString("AIFMReportingCode", myRow("AIFMReportingCode"))

                        'AIFMJurisdiction
                        XmlExport.WriteElementString("AIFMJurisdiction", myRow("AIFMJurisdiction").ToString.Trim)

                        ' The national code element takes the manager's own AIFMcode column. This
                        ' is the same code used for the lookup and the file name.
                        XmlExport.WriteElementString("AIFMNationalCode", myRow("AIFMcode").ToString.Trim)

                        ' AIFMName
                        XmlExport.WriteElementString("AIFMName", myRow("AIFMName").ToString.Trim)

                        ' AIFMEEAFlag
                        If myRow("AIFMEEAFlag") = 0 Then
                            XmlExport.WriteElementString("AIFMEEAFlag", "false")
                        Else
                            XmlExport.WriteElementString("AIFMEEAFlag", "true")
                        End If

                        'AIFMNoReportingFlag
                        If myRow("AIFMNoReportingFlag") = 0 Then
                            XmlExport.WriteElementString("AIFMNoReportingFlag", "false")
                        Else
                            XmlExport.WriteElementString("AIFMNoReportingFlag", "true")
                        End If

                        ' VB's And evaluates both sides. A null column still gives an empty string
                        ' from ToString, so the length test simply fails instead of throwing.
                        If IsDBNull(myRow("AIFMtradename")) = False And myRow("AIFMtradename").ToString.Trim.Length > 0 Then
                            XmlExport.WriteElementString("AIFMtradename", myRow("AIFMtradename").ToString.Trim)
                        End If

                        ' A non-date value in AIFMregdate comes out of Format unchanged instead of
                        ' as a date.
                        XmlExport.WriteElementString("AIFMregdate", Format(myRow("AIFMregdate"), "yyyy-MM-dd"))
                        ' The registration number and the address, phone, fax and email fields
                        ' below are always written. A null column becomes an empty element,
                        ' because ToString on DBNull gives an empty string.
                        XmlExport.WriteElementString("AIFMregnumber", myRow("AIFMregnumber").ToString.Trim)
                        XmlExport.WriteElementString("AIFMregaddress", myRow("AIFMregaddress").ToString.Trim)
                        XmlExport.WriteElementString("AIFMcentraladdress", myRow("AIFMcentraladdress").ToString.Trim)
                        XmlExport.WriteElementString("AIFMpostaladdress", myRow("AIFMpostaladdress").ToString.Trim)
                        XmlExport.WriteElementString("AIFMphone", myRow("AIFMphone").ToString.Trim)
                        XmlExport.WriteElementString("AIFMfax", myRow("AIFMfax").ToString.Trim)
                        XmlExport.WriteElementString("AIFMemail", myRow("AIFMemail").ToString.Trim)

                        ' The web page and group web page are optional, and each is left out when
                        ' null or blank.
                        If IsDBNull(myRow("AIFMwebpage")) = False And myRow("AIFMwebpage").ToString.Trim.Length > 0 Then
                            XmlExport.WriteElementString("AIFMwebpage", myRow("AIFMwebpage").ToString.Trim)
                        End If

                        If IsDBNull(myRow("AIFMwebpagegroup")) = False And myRow("AIFMwebpagegroup").ToString.Trim.Length > 0 Then
                            XmlExport.WriteElementString("AIFMwebpagegroup", myRow("AIFMwebpagegroup").ToString.Trim)
                        End If

                        ' The contact element groups the manager's contact person. Its six
                        ' children are always written in this fixed order, and the PER element
                        ' names differ from the AIFMcontact column names they are read from.
                        XmlExport.WriteStartElement("AIFMcontact")

                        XmlExport.WriteElementString("PERcontactposition", myRow("AIFMcontactposition").ToString.Trim)
                        XmlExport.WriteElementString("PERid", myRow("AIFMcontactID").ToString.Trim)
                        XmlExport.WriteElementString("PERname", myRow("AIFMcontactName").ToString.Trim)
                        XmlExport.WriteElementString("PERphone", myRow("AIFMcontactphone").ToString.Trim)
                        XmlExport.WriteElementString("PERfax", myRow("AIFMcontactfax").ToString.Trim)
                        XmlExport.WriteElementString("PERemail", myRow("AIFMcontactEmail").ToString.Trim)

                        XmlExport.WriteEndElement()         'AIFMcontact

                        ' AIFMCompleteDescription stays open until just before AIFMRecordInfo
                        ' closes. It holds the identifier, the principal markets, the principal
                        ' instruments, the AUM amount and the optional base-currency block.
                        XmlExport.WriteStartElement("AIFMCompleteDescription")

                        ' AIFMIdentifier
                        If myRow("AIFMIdentifierBIC").ToString.Trim.Length > 0 Or myRow("AIFMIdentifierLEI").ToString.Trim.Length > 0 Or myRow("OldAIFMIdentifierNCACode").ToString.Trim.Length > 0 Then

                            ' The identifier element is written only when at least one of LEI, BIC
                            ' or old NCA code has text. Each child is then tested again, so empty
                            ' ones are left out.
                            XmlExport.WriteStartElement("AIFMIdentifier")

                            ' LEI is written before BIC, even though the outer condition lists BIC
                            ' first. The order in the XML follows these If blocks, not the order
                            ' of the tests in the condition.
                            If IsDBNull(myRow("AIFMIdentifierLEI")) = False And myRow("AIFMIdentifierLEI").ToString.Trim.Length > 0 Then
                                XmlExport.WriteElementString("AIFMIdentifierLEI", myRow("AIFMIdentifierLEI").ToString.Trim)
                            End If

                            ' AIFMIdentifierBIC
                            If IsDBNull(myRow("AIFMIdentifierBIC")) = False And myRow("AIFMIdentifierBIC").ToString.Trim.Length > 0 Then
                                XmlExport.WriteElementString("AIFMIdentifierBIC", myRow("AIFMIdentifierBIC").ToString.Trim)
                            End If

                            ' A former national code requires its country code. Without one the
                            ' export stops, because the old-identifier element would be
                            ' incomplete.
                            If myRow("OldAIFMIdentifierNCACode").ToString.Trim.Length > 0 Then
                                ' OldAIFMIdentifierNCA is opened before the country-code check. A
                                ' missing country code therefore throws while this element is
                                ' still open. The inner Catch deletes the file, so the unclosed
                                ' element never reaches a finished report.
                                XmlExport.WriteStartElement("OldAIFMIdentifierNCA")

                                If IsDBNull(myRow("OldAIFMIdentifierNCACountryCode")) = False And myRow("OldAIFMIdentifierNCACountryCode").ToString.Trim.Length > 0 Then
                                    XmlExport.WriteElementString("OldAIFMIdentifierNCACountryCode", myRow("OldAIFMIdentifierNCACountryCode").ToString.Trim)
                                Else
                                    MsgBox("You have to specify the Former country code for the Fund Manager identifier.", MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If

                                ' The code was already found to be non-empty above, so this test
                                ' always passes once the block is open.
                                If IsDBNull(myRow("OldAIFMIdentifierNCACode")) = False And myRow("OldAIFMIdentifierNCACode").ToString.Trim.Length > 0 Then
                                    XmlExport.WriteElementString("OldAIFMIdentifierNCACode", myRow("OldAIFMIdentifierNCACode").ToString.Trim)
                                End If

                                ' This closes OldAIFMIdentifierNCA, and the next close ends
                                ' AIFMIdentifier. Both closes must stay in this order to match the
                                ' order in which the elements were opened.
                                XmlExport.WriteEndElement()
                            End If


                            XmlExport.WriteEndElement() ' AIFMIdentifier
                        End If

                        'AIFMPrincipalMarkets
                        Dim lastAggrValue As Double = 0
                        ' This holds "NOT" once an empty slot has been seen. Any later filled slot
                        ' is then rejected as out of order.
                        Dim notInProgress As String = ""

                        ' The five principal-market slots are fixed columns numbered 1 to 5,
                        ' always in that order. A slot whose code type is "NOT" is empty. Once an
                        ' empty slot appears, every later slot must also be "NOT". Filled slots
                        ' must have amounts that do not increase; equal amounts are allowed
                        ' because the check uses ">". For example, 500, 300, 300 passes, but 300
                        ' followed by 400 is rejected.
                        XmlExport.WriteStartElement("AIFMPrincipalMarkets")

                        ' Each slot writes its own AIFMFivePrincipalMarket element, so the wrapper
                        ' always holds exactly five children. The five blocks differ only in the
                        ' column suffix and the Ranking value, so a change to one block's logic
                        ' has to be copied into the other four.
                        XmlExport.WriteStartElement("AIFMFivePrincipalMarket")

                        ' The Integer literal is converted to the string "1" for the element text.
                        ' The other slots do the same with 2 to 5.
                        XmlExport.WriteElementString("Ranking", 1)

                        XmlExport.WriteStartElement("MarketIdentification")

                        ' The code type is always written. MarketCode follows only for "MIC", so
                        ' other types, including "NOT", carry no code.
                        XmlExport.WriteElementString("MarketCodeType", myRow("AIFMFivePrincipalMarketMarketCodeType1").ToString.Trim)
                        If myRow("AIFMFivePrincipalMarketMarketCodeType1").ToString.Trim = "MIC" Then
                            ' A "MIC" slot takes its code from the column with the same number.
                            ' The code is not checked for length, so a blank code still writes an
                            ' empty MarketCode element.
                            XmlExport.WriteElementString("MarketCode", myRow("AIFMFivePrincipalMarketMarketCode1").ToString.Trim)
                        End If

                        XmlExport.WriteEndElement() ' MarketIdentification

                        ' Slot 1 has nothing before it, so there is no order check here. Its
                        ' amount only sets the bar for slot 2.
                        If myRow("AIFMFivePrincipalMarketMarketCodeType1").ToString.Trim <> "NOT" Then
                            ' The amount is passed raw to the writer. A DBNull amount cannot be
                            ' converted to String, so that conversion throws and the export ends
                            ' in the inner Catch as a system error.
                            XmlExport.WriteElementString("AggregatedValueAmount", myRow("AIFMFivePrincipalMarketAggregatedValueAmount1"))
                            ' Assigning the column to a Double converts it through late binding.
                            ' The stored amount becomes the ceiling for slot 2.
                            lastAggrValue = myRow("AIFMFivePrincipalMarketAggregatedValueAmount1")
                        Else
                            ' Setting the marker does not stop slot 1 from being written. Slot 1
                            ' still gets its Ranking and MarketIdentification, and the marker
                            ' affects only the slots after it.
                            notInProgress = "NOT"
                        End If

                        XmlExport.WriteEndElement() ' AIFMFivePrincipalMarket

                        XmlExport.WriteStartElement("AIFMFivePrincipalMarket")

                        XmlExport.WriteElementString("Ranking", 2)

                        XmlExport.WriteStartElement("MarketIdentification")

                        ' The code type for slot 2 is written whether or not slot 1 was empty.
                        ' Only the amount and the order check depend on the slot being filled.
                        XmlExport.WriteElementString("MarketCodeType", myRow("AIFMFivePrincipalMarketMarketCodeType2").ToString.Trim)
                        If myRow("AIFMFivePrincipalMarketMarketCodeType2").ToString.Trim = "MIC" Then
                            XmlExport.WriteElementString("MarketCode", myRow("AIFMFivePrincipalMarketMarketCode2").ToString.Trim)
                        End If

                        XmlExport.WriteEndElement() ' MarketIdentification

                        If myRow("AIFMFivePrincipalMarketMarketCodeType2").ToString.Trim <> "NOT" Then

                            ' VB's Or evaluates both sides, so the amount comparison also runs
                            ' when an empty slot has already been seen. The result is the same
                            ' rejection either way.
                            If notInProgress = "NOT" Or myRow("AIFMFivePrincipalMarketAggregatedValueAmount2") > lastAggrValue Then
                                ' This branch is taken, for example, when slot 1 is "NOT" and slot
                                ' 2 is "MIC" with any amount, or when slot 1 holds 300 and slot 2
                                ' holds 400.
                                MsgBox("Principal markets are not in the correct order.", MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If

                            ' The amount is written only after the check has passed, so a rejected
                            ' slot never puts its amount in the file.
                            XmlExport.WriteElementString("AggregatedValueAmount", myRow("AIFMFivePrincipalMarketAggregatedValueAmount2"))
                            ' The ceiling moves to slot 2's amount, so slot 3 is compared with
                            ' slot 2 and not with slot 1.
                            lastAggrValue = myRow("AIFMFivePrincipalMarketAggregatedValueAmount2")
                        Else
                            notInProgress = "NOT"
                        End If

                        XmlExport.WriteEndElement() ' AIFMFivePrincipalMarket

                        XmlExport.WriteStartElement("AIFMFivePrincipalMarket")

                        XmlExport.WriteElementString("Ranking", 3)

                        XmlExport.WriteStartElement("MarketIdentification")

                        XmlExport.WriteElementString("MarketCodeType", myRow("AIFMFivePrincipalMarketMarketCodeType3").ToString.Trim)
                        If myRow("AIFMFivePrincipalMarketMarketCodeType3").ToString.Trim = "MIC" Then
                            XmlExport.WriteElementString("MarketCode", myRow("AIFMFivePrincipalMarketMarketCode3").ToString.Trim)
                        End If

                        XmlExport.WriteEndElement() ' MarketIdentification

                        ' The same rule applies to slot 3. For example, slot 1 "MIC" with 500,
                        ' slot 2 "NOT" and slot 3 "MIC" with 100 are rejected at slot 3. The
                        ' marker was set by slot 2, even though 100 is lower than 500.
                        If myRow("AIFMFivePrincipalMarketMarketCodeType3").ToString.Trim <> "NOT" Then
                            If notInProgress = "NOT" Or myRow("AIFMFivePrincipalMarketAggregatedValueAmount3") > lastAggrValue Then
                                MsgBox("Principal markets are not in the correct order.", MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If

                            XmlExport.WriteElementString("AggregatedValueAmount", myRow("AIFMFivePrincipalMarketAggregatedValueAmount3"))
                            lastAggrValue = myRow("AIFMFivePrincipalMarketAggregatedValueAmount3")
                        Else
                            notInProgress = "NOT"
                        End If

                        XmlExport.WriteEndElement() ' AIFMFivePrincipalMarket

                        XmlExport.WriteStartElement("AIFMFivePrincipalMarket")

                        XmlExport.WriteElementString("Ranking", 4)

                        XmlExport.WriteStartElement("MarketIdentification")

                        XmlExport.WriteElementString("MarketCodeType", myRow("AIFMFivePrincipalMarketMarketCodeType4").ToString.Trim)
                        If myRow("AIFMFivePrincipalMarketMarketCodeType4").ToString.Trim = "MIC" Then
                            XmlExport.WriteElementString("MarketCode", myRow("AIFMFivePrincipalMarketMarketCode4").ToString.Trim)
                        End If

                        XmlExport.WriteEndElement() ' MarketIdentification

                        ' Slot 4 repeats the same test. It is compared with the amount of the last
                        ' filled slot, because lastAggrValue changes only when a slot is filled.
                        If myRow("AIFMFivePrincipalMarketMarketCodeType4").ToString.Trim <> "NOT" Then
                            If notInProgress = "NOT" Or myRow("AIFMFivePrincipalMarketAggregatedValueAmount4") > lastAggrValue Then
                                MsgBox("Principal markets are not in the correct order.", MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If

                            XmlExport.WriteElementString("AggregatedValueAmount", myRow("AIFMFivePrincipalMarketAggregatedValueAmount4"))
                            lastAggrValue = myRow("AIFMFivePrincipalMarketAggregatedValueAmount4")
                        Else
                            notInProgress = "NOT"
                        End If

                        XmlExport.WriteEndElement() ' AIFMFivePrincipalMarket

                        XmlExport.WriteStartElement("AIFMFivePrincipalMarket")

                        XmlExport.WriteElementString("Ranking", 5)

                        XmlExport.WriteStartElement("MarketIdentification")

                        XmlExport.WriteElementString("MarketCodeType", myRow("AIFMFivePrincipalMarketMarketCodeType5").ToString.Trim)
                        If myRow("AIFMFivePrincipalMarketMarketCodeType5").ToString.Trim = "MIC" Then
                            XmlExport.WriteElementString("MarketCode", myRow("AIFMFivePrincipalMarketMarketCode5").ToString.Trim)
                        End If

                        XmlExport.WriteEndElement() ' MarketIdentification

                        ' Slot 5 does not store its amount because no slot follows it to compare
                        ' against.
                        If myRow("AIFMFivePrincipalMarketMarketCodeType5").ToString.Trim <> "NOT" Then
                            ' Slot 5 is compared with the ceiling left by slot 4. A value of 0
                            ' after positive amounts passes, because 0 is not greater than any of
                            ' them.
                            If notInProgress = "NOT" Or myRow("AIFMFivePrincipalMarketAggregatedValueAmount5") > lastAggrValue Then
                                MsgBox("Principal markets are not in the correct order.", MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If

                            XmlExport.WriteElementString("AggregatedValueAmount", myRow("AIFMFivePrincipalMarketAggregatedValueAmount5"))
                        End If

                        ' This closes the fifth slot, and the next close ends
                        ' AIFMPrincipalMarkets. Both must stay, or the instruments list would be
                        ' nested inside the markets.
                        XmlExport.WriteEndElement() ' AIFMFivePrincipalMarket
                        XmlExport.WriteEndElement() ' AIFMPrincipalMarkets

                        'AIFMPrincipalInstruments
                        lastAggrValue = 0
                        ' The running amount and the empty-slot marker are reset here, so the
                        ' instrument ranking is checked on its own and not against the market
                        ' amounts. Instruments use "NTA_NTA_NOTA" as their empty marker instead of
                        ' "NOT".
                        notInProgress = ""

                        ' Like the markets, the instruments list always holds exactly five
                        ' AIFMPrincipalInstrument children, because each block opens and closes
                        ' its element without any condition.
                        XmlExport.WriteStartElement("AIFMPrincipalInstruments")

                        XmlExport.WriteStartElement("AIFMPrincipalInstrument")

                        ' Instruments put Ranking and SubAssetType directly under
                        ' AIFMPrincipalInstrument. They have no wrapper like the
                        ' MarketIdentification used for markets.
                        XmlExport.WriteElementString("Ranking", 1)
                        ' The empty-slot test below uses the trimmed value and is case-sensitive.
                        ' Only "NTA_NTA_NOTA" in exactly that case marks an empty slot.
                        XmlExport.WriteElementString("SubAssetType", myRow("AIFMPrincipalInstrumentsSubAssetType1").ToString.Trim)

                        ' An instrument slot marked "NTA_NTA_NOTA" writes only its Ranking and
                        ' SubAssetType, with no amount. The rule is the same as for markets: no
                        ' filled slot after an empty one, and amounts must not increase. For
                        ' example, 900, 900, 200 passes, but 200 followed by 900 is rejected.
                        If myRow("AIFMPrincipalInstrumentsSubAssetType1").ToString.Trim <> "NTA_NTA_NOTA" Then
                            XmlExport.WriteElementString("AggregatedValueAmount", myRow("AIFMPrincipalInstrumentsAggregatedValueAmount1"))
                            lastAggrValue = myRow("AIFMPrincipalInstrumentsAggregatedValueAmount1")
                        Else
                            notInProgress = "NTA_NTA_NOTA"
                        End If

                        XmlExport.WriteEndElement() ' AIFMPrincipalInstrument

                        XmlExport.WriteStartElement("AIFMPrincipalInstrument")

                        XmlExport.WriteElementString("Ranking", 2)
                        XmlExport.WriteElementString("SubAssetType", myRow("AIFMPrincipalInstrumentsSubAssetType2").ToString.Trim)

                        If myRow("AIFMPrincipalInstrumentsSubAssetType2").ToString.Trim <> "NTA_NTA_NOTA" Then
                            ' For example, a slot 1 of "NTA_NTA_NOTA" followed by a real slot 2 is
                            ' rejected, whatever slot 2's amount is. A real slot 1 of 200 followed
                            ' by a slot 2 of 200 passes.
                            If notInProgress = "NTA_NTA_NOTA" Or myRow("AIFMPrincipalInstrumentsAggregatedValueAmount2") > lastAggrValue Then
                                MsgBox("Principal instruments are not in the correct order.", MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If
                            XmlExport.WriteElementString("AggregatedValueAmount", myRow("AIFMPrincipalInstrumentsAggregatedValueAmount2"))
                            lastAggrValue = myRow("AIFMPrincipalInstrumentsAggregatedValueAmount2")
                        Else
                            notInProgress = "NTA_NTA_NOTA"
                        End If

                        XmlExport.WriteEndElement() ' AIFMPrincipalInstrument

                        XmlExport.WriteStartElement("AIFMPrincipalInstrument")

                        XmlExport.WriteElementString("Ranking", 3)
                        XmlExport.WriteElementString("SubAssetType", myRow("AIFMPrincipalInstrumentsSubAssetType3").ToString.Trim)

                        If myRow("AIFMPrincipalInstrumentsSubAssetType3").ToString.Trim <> "NTA_NTA_NOTA" Then
                            If notInProgress = "NTA_NTA_NOTA" Or myRow("AIFMPrincipalInstrumentsAggregatedValueAmount3") > lastAggrValue Then
                                MsgBox("Principal instruments are not in the correct order.", MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If
                            XmlExport.WriteElementString("AggregatedValueAmount", myRow("AIFMPrincipalInstrumentsAggregatedValueAmount3"))
                            lastAggrValue = myRow("AIFMPrincipalInstrumentsAggregatedValueAmount3")
                        Else
                            notInProgress = "NTA_NTA_NOTA"
                        End If

                        XmlExport.WriteEndElement() ' AIFMPrincipalInstrument

                        XmlExport.WriteStartElement("AIFMPrincipalInstrument")

                        XmlExport.WriteElementString("Ranking", 4)
                        XmlExport.WriteElementString("SubAssetType", myRow("AIFMPrincipalInstrumentsSubAssetType4").ToString.Trim)

                        If myRow("AIFMPrincipalInstrumentsSubAssetType4").ToString.Trim <> "NTA_NTA_NOTA" Then
                            If notInProgress = "NTA_NTA_NOTA" Or myRow("AIFMPrincipalInstrumentsAggregatedValueAmount4") > lastAggrValue Then
                                MsgBox("Principal instruments are not in the correct order.", MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If
                            XmlExport.WriteElementString("AggregatedValueAmount", myRow("AIFMPrincipalInstrumentsAggregatedValueAmount4"))
                            lastAggrValue = myRow("AIFMPrincipalInstrumentsAggregatedValueAmount4")
                        Else
                            notInProgress = "NTA_NTA_NOTA"
                        End If

                        XmlExport.WriteEndElement() ' AIFMPrincipalInstrument

                        XmlExport.WriteStartElement("AIFMPrincipalInstrument")

                        XmlExport.WriteElementString("Ranking", 5)
                        XmlExport.WriteElementString("SubAssetType", myRow("AIFMPrincipalInstrumentsSubAssetType5").ToString.Trim)

                        If myRow("AIFMPrincipalInstrumentsSubAssetType5").ToString.Trim <> "NTA_NTA_NOTA" Then
                            ' Slot 5 is compared with the ceiling left by the last filled slot. A
                            ' rejection at any slot leaves the earlier slots in the stream, but
                            ' the inner Catch deletes the whole file.
                            If notInProgress = "NTA_NTA_NOTA" Or myRow("AIFMPrincipalInstrumentsAggregatedValueAmount5") > lastAggrValue Then
                                MsgBox("Principal instruments are not in the correct order.", MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If
                            XmlExport.WriteElementString("AggregatedValueAmount", myRow("AIFMPrincipalInstrumentsAggregatedValueAmount5"))
                        End If

                        XmlExport.WriteEndElement() ' AIFMPrincipalInstrument

                        XmlExport.WriteEndElement() ' AIFMPrincipalInstruments

                        'AUMAmountInEuro
                        XmlExport.WriteElementString("AUMAmountInEuro", myRow("AUMAmountInEuro"))

                        'AIFMBaseCurrencyDescription
                        If IsDBNull(myRow("AIFMBaseCurrencyDescriptionBaseCurrency")) = False And myRow("AIFMBaseCurrencyDescriptionBaseCurrency").ToString.Trim.ToUpper <> "EUR" Then
                            ' The test trims and upper-cases the currency. A stored value such as
                            ' " eur " therefore also skips the block, and nothing about the
                            ' manager's base currency is written.
                            XmlExport.WriteStartElement("AIFMBaseCurrencyDescription")
                            XmlExport.WriteElementString("BaseCurrency", myRow("AIFMBaseCurrencyDescriptionBaseCurrency").ToString.Trim)
                            ' The AUM in base currency is passed raw, with no comma replacement,
                            ' unlike FXEURRate two lines below. A DBNull value here cannot be
                            ' converted to String, so the conversion throws.
                            XmlExport.WriteElementString("AUMAmountInBaseCurrency", myRow("AIFMBaseCurrencyDescriptionAUMAmountInBaseCurrency"))
                            XmlExport.WriteElementString("FXEURReferenceRateType", myRow("AIFMBaseCurrencyDescriptionFXEURReferenceRateType").ToString.Trim)
                            ' The number is turned into text using the current culture. Replacing
                            ' the comma gives a dot decimal separator in the XML, so 1,2345
                            ' becomes 1.2345. Every ".Replace(",", ".")" in this method does the
                            ' same.
                            XmlExport.WriteElementString("FXEURRate", myRow("AIFMBaseCurrencyDescriptionFXEURRate").ToString.Replace(",", "."))
                            ' The reference-rate type is compared without trimming here. Only a
                            ' value of exactly "ECB" skips the other-rate description.
                            If myRow("AIFMBaseCurrencyDescriptionFXEURReferenceRateType") <> "ECB" Then
                                ' When the type is anything other than exactly "ECB", the
                                ' other-rate description is written even when it is blank, as an
                                ' empty element.
                                XmlExport.WriteElementString("FXEUROtherReferenceRateDescription", myRow("AIFMBaseCurrencyDescriptionFXEUROtherReferenceRateDescription").ToString.Trim)
                            End If
                            XmlExport.WriteEndElement() ' AIFMBaseCurrencyDescription
                        End If

                        ' The two closes run in the reverse order of opening:
                        ' AIFMCompleteDescription first, then AIFMRecordInfo.
                        XmlExport.WriteEndElement() 'AIFMCompleteDescription
                        XmlExport.WriteEndElement() ' From AIFMRecordInfo
                        ' Only the first matching manager row is written. This keeps
                        ' AIFMRecordInfo to a single element even if the code matches more than
                        ' one row.
                        Exit For
                    Next myRow


                    ' Retreive AIF Data 
                    Dim FundCode As String = ""
                    ' fundInvestStrategy1 is declared outside the fund loop. It is overwritten for
                    ' each fund before its only use, the PEQF test, so no value carries over from
                    ' one fund to the next.
                    Dim fundInvestStrategy1 As String = ""
                    Dim myAIFSql As String
                    ' Funds are not filtered by manager code. Every row of AIFs goes into this
                    ' report, ordered by AIFcode, so fund records always appear in code order.
                    myAIFSql = "SELECT * FROM AIFs ORDER BY AIFcode"

                    Dim AIFData As New DataTable
                    Dim cmdAIF As OleDbCommand

                    ' The fund query, like the assumptions query, has no placeholder and no
                    ' parameter.
                    cmdAIF = New OleDbCommand(myAIFSql, objConn)
                    cmdAIF.CommandType = CommandType.Text

                    Dim DataAdapterAIF As New OleDbDataAdapter(cmdAIF)
                    DataAdapterAIF.MissingSchemaAction = MissingSchemaAction.AddWithKey
                    ' All fund rows are loaded into memory before the loop starts. The child
                    ' queries for each fund then run while this table is being walked through.
                    DataAdapterAIF.Fill(AIFData)
                    cmdAIF = Nothing
                    ' When AIFs has no rows, no AIFRecordInfo is written, and the file is still
                    ' finished with only the manager record inside the root element.
                    If AIFData.Rows.Count > 0 Then
                        Dim myFundRow As DataRow

                        ' Each pass writes one AIFRecordInfo. A throw inside the loop also stops
                        ' all the remaining funds, because no fund is ever skipped on its own.
                        For Each myFundRow In AIFData.Rows
                            ' The completeness checks for a fund run before any of its XML is
                            ' written. A failure here still leaves earlier funds in the file, and
                            ' the Catch deletes that partial file.
                            If myFundRow("AIFSectionD") = 0 Then ' Fund details
                                ' The message uses the raw AIFcode column. The later order
                                ' messages use FundCode, which is the trimmed copy set after these
                                ' checks.
                                MsgBox("You have to complete the Fund Details section for fund " & myFundRow("AIFcode"), MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If

                            If myFundRow("AIFSectionP1") = 0 Then ' Principal Info
                                MsgBox("You have to complete the Principal Info section for fund " & myFundRow("AIFcode"), MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If

                            If myFundRow("AIFSectionP2") = 0 Then ' Principal 2
                                MsgBox("You have to complete the Principal 2 section for fund " & myFundRow("AIFcode"), MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If

                            If myFundRow("AIFSectionP3") = 0 Then ' Principal 3
                                MsgBox("You have to complete the Principal 3 section for fund " & myFundRow("AIFcode"), MsgBoxStyle.Critical)
                                Throw New ApplicationException("ValidationErrorUser")
                            End If

                            ' These section checks run only when NoUsers is 1, which matches the
                            ' AIFIndividualInfo block written further down under the same
                            ' condition.
                            If NoUsers = 1 Then
                                ' Each of the five extra checks uses the same pattern: a zero flag
                                ' stops the export and names the fund's code in the message.
                                If myFundRow("AIFSectionI2") = 0 Then ' Individual 2
                                    MsgBox("You have to complete the Individual 2 section for fund " & myFundRow("AIFcode"), MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If

                                If myFundRow("AIFSectionI3") = 0 Then ' Individual 3
                                    MsgBox("You have to complete the Individual 3 section for fund " & myFundRow("AIFcode"), MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If

                                If myFundRow("AIFSectionI4") = 0 Then ' Individual 4
                                    MsgBox("You have to complete the Individual 4 section for fund " & myFundRow("AIFcode"), MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If

                                If myFundRow("AIFSectionI5") = 0 Then ' Individual 5
                                    MsgBox("You have to complete the Individual 5 section for fund " & myFundRow("AIFcode"), MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If

                                If myFundRow("AIFSectionL") = 0 Then ' Leverage Info
                                    MsgBox("You have to complete the Leverage Info section for fund " & myFundRow("AIFcode"), MsgBoxStyle.Critical)
                                    Throw New ApplicationException("ValidationErrorUser")
                                End If
                            End If

                            ' The record is opened only after every section check for this fund
                            ' has passed. Checks inside the record can still stop the export while
                            ' it is open.
                            XmlExport.WriteStartElement("AIFRecordInfo")

                            ' The content type is passed raw to the writer, so a DBNull value in
                            ' this column cannot be converted and throws.
                            XmlExport.WriteElementString("AIFContentType", myFundRow("AIFContentType"))

                            If myFundRow("AIFLastReportingFlag") = 0 Then
                                XmlExport.WriteElementString("LastReportingFlag", "false")
                            Else
                                XmlExport.WriteElementString("LastReportingFlag", "true")
                            End If

                            XmlExport.WriteElementString("AIFNationalCode", myFundRow("AIFcode").ToString.Trim)

                            ' FundCode keeps the current fund's code for the order-check messages
                            ' further down, so the user knows which fund failed.
                            FundCode = myFundRow("AIFcode").ToString.Trim

                            XmlExport.WriteElementString("AIFName", myFundRow("AIFName").ToString.Trim)

                            If myFundRow("AIFEEAFlag") = 0 Then
                                XmlExport.WriteElementString("AIFEEAFlag", "false")
                            Else
                                XmlExport.WriteElementString("AIFEEAFlag", "true")
                            End If

                            ' The reporting code is passed raw, as it is for the manager's
                            ' reporting code. The column must not be null.
                            XmlExport.WriteElementString("AIFReportingCode", myFundRow("AIFReportingCode"))

                            XmlExport.WriteElementString("AIFDomicile", myFundRow("AIFDomicile").ToString.Trim)
                            ' Non-date values in AIFInceptionDate pass through Format without date
                            ' formatting.
                            XmlExport.WriteElementString("InceptionDate", Format(myFundRow("AIFInceptionDate"), "yyyy-MM-dd"))

                            ' The fund-level no-reporting flag is always "false". It is not read
                            ' from the fund row.
                            XmlExport.WriteElementString("AIFNoReportingFlag", "false")

                            ' AIFCompleteDescription contains AIFPrincipalInfo and, when NoUsers
                            ' is 1, AIFIndividualInfo. It is closed at the end of the fund loop,
                            ' just before AIFRecordInfo.
                            XmlExport.WriteStartElement("AIFCompleteDescription")

                            ' AIFPrincipalInfo stays open until the investor concentration is
                            ' written. It closes before the individual block starts.
                            XmlExport.WriteStartElement("AIFPrincipalInfo")

                            ' The identification element is opened only when at least one
                            ' identifier has text. This keeps an empty AIFIdentification element
                            ' out of the file.
                            If (IsDBNull(myFundRow("AIFIdentifierLEI")) = False And myFundRow("AIFIdentifierLEI").ToString.Trim.Length > 0) Or (IsDBNull(myFundRow("AIFIdentifierISIN")) = False And myFundRow("AIFIdentifierISIN").ToString.Trim.Length > 0) Or (IsDBNull(myFundRow("AIFIdentifierCUSIP")) = False And myFundRow("AIFIdentifierCUSIP").ToString.Trim.Length > 0) Or (IsDBNull(myFundRow("AIFIdentifierSEDOL")) = False And myFundRow("AIFIdentifierSEDOL").ToString.Trim.Length > 0) Or (IsDBNull(myFundRow("AIFIdentifierTicker")) = False And myFundRow("AIFIdentifierTicker").ToString.Trim.Length > 0) Or (IsDBNull(myFundRow("AIFIdentifierRIC")) = False And myFundRow("AIFIdentifierRIC").ToString.Trim.Length > 0) Or (IsDBNull(myFundRow("AIFIdentifierECB")) = False And myFundRow("AIFIdentifierECB").ToString.Trim.Length > 0) Or (IsDBNull(myFundRow("OldAIFIdentifierNCACode")) = False And myFundRow("OldAIFIdentifierNCACode").ToString.Trim.Length > 0) Then

                                ' Inside the element the identifiers follow a fixed order: LEI,
                                ' ISIN, CUSIP, SEDOL, Ticker, RIC, ECB, then the former national
                                ' code. Each one is tested again, so only the non-blank ones are
                                ' written.
                                XmlExport.WriteStartElement("AIFIdentification")

                                If IsDBNull(myFundRow("AIFIdentifierLEI")) = False And myFundRow("AIFIdentifierLEI").ToString.Trim.Length > 0 Then
                                    XmlExport.WriteElementString("AIFIdentifierLEI", myFundRow("AIFIdentifierLEI").ToString.Trim)
                                End If

                                If IsDBNull(myFundRow("AIFIdentifierISIN")) = False And myFundRow("AIFIdentifierISIN").ToString.Trim.Length > 0 Then
                                    XmlExport.WriteElementString("AIFIdentifierISIN", myFundRow("AIFIdentifierISIN").ToString.Trim)
                                End If

                                If IsDBNull(myFundRow("AIFIdentifierCUSIP")) = False And myFundRow("AIFIdentifierCUSIP").ToString.Trim.Length > 0 Then
                                    XmlExport.WriteElementString("AIFIdentifierCUSIP", myFundRow("AIFIdentifierCUSIP").ToString.Trim)
                                End If

                                If IsDBNull(myFundRow("AIFIdentifierSEDOL")) = False And myFundRow("AIFIdentifierSEDOL").ToString.Trim.Length > 0 Then
                                    XmlExport.WriteElementString("AIFIdentifierSEDOL", myFundRow("AIFIdentifierSEDOL").ToString.Trim)
                                End If

                                If IsDBNull(myFundRow("AIFIdentifierTicker")) = False And myFundRow("AIFIdentifierTicker").ToString.Trim.Length > 0 Then
                                    XmlExport.WriteElementString("AIFIdentifierTicker", myFundRow("AIFIdentifierTicker").ToString.Trim)
                                End If

                                If IsDBNull(myFundRow("AIFIdentifierRIC")) = False And myFundRow("AIFIdentifierRIC").ToString.Trim.Length > 0 Then
                                    XmlExport.WriteElementString("AIFIdentifierRIC", myFundRow("AIFIdentifierRIC").ToString.Trim)
                                End If

                                If IsDBNull(myFundRow("AIFIdentifierECB")) = False And myFundRow("AIFIdentifierECB").ToString.Trim.Length > 0 Then
                                    XmlExport.WriteElementString("AIFIdentifierECB", myFundRow("AIFIdentifierECB").ToString.Trim)
                                End If

                                If IsDBNull(myFundRow("OldAIFIdentifierNCACode")) = False And myFundRow("OldAIFIdentifierNCACode").ToString.Trim.Length > 0 Then
                                    ' As with the manager, the former-identifier element is opened
                                    ' before the country-code check. The export stops if the
                                    ' country code is blank.
                                    XmlExport.WriteStartElement("OldAIFIdentifierNCA")

                                    If IsDBNull(myFundRow("OldAIFIdentifierNCACountryCode")) = False And myFundRow("OldAIFIdentifierNCACountryCode").ToString.Trim.Length > 0 Then
                                        ' Under the fund's former-identifier element, the country
                                        ' code is written as ReportingMemberState and the code as
                                        ' AIFNationalCode. These element names differ from the
                                        ' manager's former-identifier element.
                                        XmlExport.WriteElementString("ReportingMemberState", myFundRow("OldAIFIdentifierNCACountryCode").ToString.Trim)
                                    Else
                                        MsgBox("You have to specify the Former country code for the Fund identifier.", MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If

                                    ' This test repeats the one that opened the block, so it
                                    ' always passes here. AIFNationalCode is therefore always
                                    ' written inside OldAIFIdentifierNCA.
                                    If IsDBNull(myFundRow("OldAIFIdentifierNCACode")) = False And myFundRow("OldAIFIdentifierNCACode").ToString.Trim.Length > 0 Then
                                        XmlExport.WriteElementString("AIFNationalCode", myFundRow("OldAIFIdentifierNCACode").ToString.Trim)
                                    End If

                                    XmlExport.WriteEndElement()
                                End If

                                XmlExport.WriteEndElement() ' AIFIdentification

                            End If


                            ' Share class rows are looked up only when the flag is not 0. If no
                            ' rows exist, the flag is still written as "true" but no
                            ' ShareClassIdentification element follows.
                            If myFundRow("ShareClassFlag") = 0 Then
                                XmlExport.WriteElementString("ShareClassFlag", "false")
                            Else
                                XmlExport.WriteElementString("ShareClassFlag", "true")

                                ' Share classes are matched on the raw AIFcode value and ordered
                                ' by ShareClassRecordNumber. The XML lists them in that order.
                                Dim cmdStringShareClass As String = "SELECT * FROM AIFShareClass WHERE AIFCode=? ORDER BY ShareClassRecordNumber"
                                ' DataSet9 is a DataTable, whatever its name suggests. Each If
                                ' block declares its own locals, so later blocks can reuse the
                                ' same names without a clash.
                                Dim DataSet9 As New DataTable
                                Dim DataAdapter9 As OleDbDataAdapter
                                Dim myCmd As OleDbCommand
                                myCmd = New OleDbCommand(cmdStringShareClass, objConn)
                                myCmd.CommandType = CommandType.Text
                                myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                DataAdapter9 = New OleDbDataAdapter(myCmd)
                                DataAdapter9.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                DataAdapter9.Fill(DataSet9)

                                myCmd = Nothing

                                If DataSet9.Rows.Count > 0 Then

                                    Dim myRowShareClass As DataRow

                                    ' ShareClassIdentification wraps all the share classes of this
                                    ' fund. Each row becomes one ShareClassIdentifier.
                                    XmlExport.WriteStartElement("ShareClassIdentification")
                                    For Each myRowShareClass In DataSet9.Rows

                                        XmlExport.WriteStartElement("ShareClassIdentifier")

                                        ' The national code and the five market identifiers are
                                        ' each optional. Each one is left out when it is null or
                                        ' blank.
                                        If IsDBNull(myRowShareClass("ShareClassNationalCode")) = False And myRowShareClass("ShareClassNationalCode").ToString.Trim.Length > 0 Then
                                            XmlExport.WriteElementString("ShareClassNationalCode", myRowShareClass("ShareClassNationalCode").ToString.Trim)
                                        End If

                                        If IsDBNull(myRowShareClass("ShareClassIdentifierISIN")) = False And myRowShareClass("ShareClassIdentifierISIN").ToString.Trim.Length > 0 Then
                                            XmlExport.WriteElementString("ShareClassIdentifierISIN", myRowShareClass("ShareClassIdentifierISIN").ToString.Trim)
                                        End If

                                        If IsDBNull(myRowShareClass("ShareClassIdentifierCUSIP")) = False And myRowShareClass("ShareClassIdentifierCUSIP").ToString.Trim.Length > 0 Then
                                            XmlExport.WriteElementString("ShareClassIdentifierCUSIP", myRowShareClass("ShareClassIdentifierCUSIP").ToString.Trim)
                                        End If

                                        If IsDBNull(myRowShareClass("ShareClassIdentifierSEDOL")) = False And myRowShareClass("ShareClassIdentifierSEDOL").ToString.Trim.Length > 0 Then
                                            XmlExport.WriteElementString("ShareClassIdentifierSEDOL", myRowShareClass("ShareClassIdentifierSEDOL").ToString.Trim)
                                        End If

                                        If IsDBNull(myRowShareClass("ShareClassIdentifierTicker")) = False And myRowShareClass("ShareClassIdentifierTicker").ToString.Trim.Length > 0 Then
                                            XmlExport.WriteElementString("ShareClassIdentifierTicker", myRowShareClass("ShareClassIdentifierTicker").ToString.Trim)
                                        End If

                                        If IsDBNull(myRowShareClass("ShareClassIdentifierRIC")) = False And myRowShareClass("ShareClassIdentifierRIC").ToString.Trim.Length > 0 Then
                                            XmlExport.WriteElementString("ShareClassIdentifierRIC", myRowShareClass("ShareClassIdentifierRIC").ToString.Trim)
                                        End If

                                        ' ShareClassName is always written last in each
                                        ' identifier. It is empty when the column is null.
                                        XmlExport.WriteElementString("ShareClassName", myRowShareClass("ShareClassName").ToString.Trim)

                                        XmlExport.WriteEndElement()
                                    Next
                                    XmlExport.WriteEndElement()

                                End If
                            End If


                            ' AIFDescription runs from the master-feeder status through the HFT
                            ' values. It closes before the main instruments traded list.
                            XmlExport.WriteStartElement("AIFDescription")
                            ' The status is written trimmed but keeps its stored letter case. The
                            ' FEEDER test below ignores case.
                            XmlExport.WriteElementString("AIFMasterFeederStatus", myFundRow("MasterAIFStatus").ToString.Trim)

                            ' Master funds are listed only for a status of "FEEDER" after
                            ' trimming, in any letter case. Other statuses are written as they
                            ' are, with no master list.
                            If myFundRow("MasterAIFStatus").ToString.Trim.ToUpper = "FEEDER" Then

                                ' Masters are matched on the raw AIFcode and ordered by
                                ' MasterRecordNumber.
                                Dim cmdString As String = "SELECT * FROM AIFMaster WHERE AIFCode=? ORDER BY MasterRecordNumber"
                                Dim DataSet9 As New DataTable
                                Dim DataAdapter9 As OleDbDataAdapter
                                Dim myCmd As OleDbCommand
                                myCmd = New OleDbCommand(cmdString, objConn)
                                myCmd.CommandType = CommandType.Text
                                myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                DataAdapter9 = New OleDbDataAdapter(myCmd)
                                DataAdapter9.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                DataAdapter9.Fill(DataSet9)

                                myCmd = Nothing

                                ' A feeder with no master rows writes only its status, with no
                                ' MasterAIFsIdentification element.
                                If DataSet9.Rows.Count > 0 Then

                                    Dim myRowMaster As DataRow

                                    XmlExport.WriteStartElement("MasterAIFsIdentification")
                                    For Each myRowMaster In DataSet9.Rows

                                        XmlExport.WriteStartElement("MasterAIFIdentification")

                                        XmlExport.WriteElementString("AIFName", myRowMaster("MasterName").ToString.Trim)

                                        ' The master's member state and code are written together,
                                        ' and only when the master has a national code. A master
                                        ' with only a name gets just AIFName.
                                        If IsDBNull(myRowMaster("MasterNationalCode")) = False And myRowMaster("MasterNationalCode").ToString.Trim.Length > 0 Then

                                            XmlExport.WriteStartElement("AIFIdentifierNCA")
                                            ' ReportingMemberState is written even when it is
                                            ' blank, as long as the master has a national code.
                                            XmlExport.WriteElementString("ReportingMemberState", myRowMaster("MasterReportingMemberState").ToString.Trim)
                                            XmlExport.WriteElementString("AIFNationalCode", myRowMaster("MasterNationalCode").ToString.Trim)
                                            XmlExport.WriteEndElement() 'AIFIdentifierNCA

                                        End If

                                        XmlExport.WriteEndElement() 'MasterAIFIdentification
                                    Next
                                    XmlExport.WriteEndElement() 'MasterAIFsIdentification


                                End If
                            End If

                            ' Each child list is guarded by a non-empty fund code. A fund whose
                            ' code is blank writes none of these lists, and the mandatory
                            ' individual lists are then not checked either.
                            If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                ' Prime brokers are read for every fund with a non-blank code,
                                ' whatever the fund type.
                                Dim cmdString As String = "SELECT * FROM AIFPrimeBrokers WHERE AIFCode=? ORDER BY PrimeBrokersRecordNumber"
                                Dim DataSet9 As New DataTable
                                Dim DataAdapter9 As OleDbDataAdapter
                                Dim myCmd As OleDbCommand
                                myCmd = New OleDbCommand(cmdString, objConn)
                                myCmd.CommandType = CommandType.Text
                                myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                DataAdapter9 = New OleDbDataAdapter(myCmd)
                                DataAdapter9.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                DataAdapter9.Fill(DataSet9)

                                myCmd = Nothing

                                ' No PrimeBrokers element is written when the fund has no broker
                                ' rows.
                                If DataSet9.Rows.Count > 0 Then

                                    Dim myRowBroker As DataRow

                                    XmlExport.WriteStartElement("PrimeBrokers")
                                    For Each myRowBroker In DataSet9.Rows

                                        XmlExport.WriteStartElement("PrimeBrokerIdentification")

                                        ' EntityName is always written. BIC and LEI each appear
                                        ' only when they are non-blank.
                                        XmlExport.WriteElementString("EntityName", myRowBroker("EntityName").ToString.Trim)

                                        If IsDBNull(myRowBroker("EntityIdentificationBIC")) = False And myRowBroker("EntityIdentificationBIC").ToString.Trim.Length > 0 Then
                                            XmlExport.WriteElementString("EntityIdentificationBIC", myRowBroker("EntityIdentificationBIC").ToString.Trim)
                                        End If

                                        If IsDBNull(myRowBroker("EntityIdentificationLEI")) = False And myRowBroker("EntityIdentificationLEI").ToString.Trim.Length > 0 Then
                                            XmlExport.WriteElementString("EntityIdentificationLEI", myRowBroker("EntityIdentificationLEI").ToString.Trim)
                                        End If

                                        XmlExport.WriteEndElement() 'PrimeBrokerIdentification
                                    Next
                                    XmlExport.WriteEndElement() 'PrimeBrokers

                                End If
                            End If

                            ' Unlike the manager block, the fund's base-currency element is always
                            ' written. Only the FX fields inside it depend on the currency not
                            ' being EUR.
                            XmlExport.WriteStartElement("AIFBaseCurrencyDescription")

                            ' BaseCurrency is written trimmed and is always present in this block,
                            ' even when it is blank.
                            XmlExport.WriteElementString("BaseCurrency", myFundRow("AIFBaseCurrencyDescriptionBaseCurrency").ToString.Trim)

                            ' The AUM in base currency is passed raw, so a DBNull value throws
                            ' during the conversion to String and ends the export.
                            XmlExport.WriteElementString("AUMAmountInBaseCurrency", myFundRow("AIFBaseCurrencyDescriptionAUMAmountInBaseCurrency"))


                            If myFundRow("AIFBaseCurrencyDescriptionBaseCurrency").ToString.Trim.ToUpper <> "EUR" Then
                                ' The reference-rate type is passed raw here, without trimming.
                                ' The ECB test below trims and upper-cases it first.
                                XmlExport.WriteElementString("FXEURReferenceRateType", myFundRow("AIFBaseCurrencyDescriptionFXEURReferenceRateType"))
                                XmlExport.WriteElementString("FXEURRate", myFundRow("AIFBaseCurrencyDescriptionFXEURRate").ToString.Replace(",", "."))
                                ' Here the rate type is trimmed and upper-cased before the ECB
                                ' test. A lower-case "ecb" also skips the other-rate description.
                                If myFundRow("AIFBaseCurrencyDescriptionFXEURReferenceRateType").ToString.Trim.ToUpper <> "ECB" Then
                                    XmlExport.WriteElementString("FXEUROtherReferenceRateDescription", myFundRow("AIFBaseCurrencyDescriptionFXEUROtherReferenceRateDescription").ToString.Trim)
                                End If
                            End If

                            XmlExport.WriteEndElement() 'AIFBaseCurrencyDescription

                            ' The net asset value is passed raw, with no comma replacement.
                            XmlExport.WriteElementString("AIFNetAssetValue", myFundRow("AIFNetAssetValue"))

                            ' Up to three funding-source countries are written in first, second,
                            ' third order. Each one depends only on its own column, so a blank
                            ' first country does not stop the second from being written.
                            If IsDBNull(myFundRow("FirstFundingSourceCountry")) = False And myFundRow("FirstFundingSourceCountry").ToString.Trim.Length > 0 Then
                                XmlExport.WriteElementString("FirstFundingSourceCountry", myFundRow("FirstFundingSourceCountry").ToString.Trim)
                            End If

                            If IsDBNull(myFundRow("SecondFundingSourceCountry")) = False And myFundRow("SecondFundingSourceCountry").ToString.Trim.Length > 0 Then
                                XmlExport.WriteElementString("SecondFundingSourceCountry", myFundRow("SecondFundingSourceCountry").ToString.Trim)
                            End If

                            If IsDBNull(myFundRow("ThirdFundingSourceCountry")) = False And myFundRow("ThirdFundingSourceCountry").ToString.Trim.Length > 0 Then
                                XmlExport.WriteElementString("ThirdFundingSourceCountry", myFundRow("ThirdFundingSourceCountry").ToString.Trim)
                            End If

                            XmlExport.WriteElementString("PredominantAIFType", myFundRow("PredominantAIFType").ToString.Trim)

                            ' This keeps the predominant type for the later PEQF test. Only funds
                            ' of that type get the companies-with-dominant-influence list.
                            fundInvestStrategy1 = myFundRow("PredominantAIFType").ToString.Trim

                            ' HedgeFundStrategies
                            If myFundRow("AIFcode").ToString.Trim.Length > 0 Then

                                ' Investment strategies share one table and are split by the
                                ' category letter: H, P, R, F and O. Each category becomes its own
                                ' element, and that element is written only when the category has
                                ' rows.
                                Dim cmdString As String = "SELECT * FROM AIFInvestmentStrategies WHERE AIFCode=? AND InvestmentStrategiesCategory='H' ORDER BY AIFRecordNumber"
                                ' Each category query builds its own command and DataTable. The
                                ' five strategy queries differ only in the category letter and in
                                ' the element names they write.
                                Dim DataSet5 As New DataTable
                                Dim DataAdapter5 As OleDbDataAdapter
                                Dim myCmd As OleDbCommand
                                myCmd = New OleDbCommand(cmdString, objConn)
                                myCmd.CommandType = CommandType.Text
                                myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                DataAdapter5 = New OleDbDataAdapter(myCmd)
                                DataAdapter5.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                DataAdapter5.Fill(DataSet5)

                                myCmd = Nothing

                                If DataSet5.Rows.Count > 0 Then

                                    Dim myRowFundStrategies As DataRow

                                    ' The element names change with the category, while the child
                                    ' fields stay the same. Hedge funds use
                                    ' HedgeFundInvestmentStrategies with HedgeFundStrategy
                                    ' children.
                                    XmlExport.WriteStartElement("HedgeFundInvestmentStrategies")
                                    For Each myRowFundStrategies In DataSet5.Rows

                                        XmlExport.WriteStartElement("HedgeFundStrategy")

                                        XmlExport.WriteElementString("HedgeFundStrategyType", myRowFundStrategies("StrategyType").ToString.Trim)

                                        ' PrimaryStrategyFlag follows the 0-is-false rule, so any
                                        ' value other than 0 writes "true".
                                        If myRowFundStrategies("PrimaryStrategyFlag") = 0 Then
                                            XmlExport.WriteElementString("PrimaryStrategyFlag", "false")
                                        Else
                                            XmlExport.WriteElementString("PrimaryStrategyFlag", "true")
                                        End If

                                        ' The NAV rate goes through ToString and then has its
                                        ' comma swapped for a dot. For example, 12,5 becomes 12.5
                                        ' in the XML.
                                        XmlExport.WriteElementString("StrategyNAVRate", myRowFundStrategies("StrategyNAVRate").ToString.Replace(",", "."))

                                        If IsDBNull(myRowFundStrategies("StrategyTypeOtherDescription")) = False And myRowFundStrategies("StrategyTypeOtherDescription").ToString.Trim.Length > 0 Then
                                            XmlExport.WriteElementString("StrategyTypeOtherDescription", myRowFundStrategies("StrategyTypeOtherDescription").ToString.Trim)
                                        End If

                                        XmlExport.WriteEndElement() 'HedgeFundStrategy
                                    Next
                                    XmlExport.WriteEndElement() 'HedgeFundInvestmentStrategies


                                End If
                            End If

                            ' PrivateEquityFundStrategies
                            If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                ' This is the private-equity copy of the hedge-fund block, using
                                ' category 'P'. Its child element is
                                ' PrivateEquityFundInvestmentStrategy, not
                                ' PrivateEquityFundStrategy.
                                Dim cmdString As String = "SELECT * FROM AIFInvestmentStrategies WHERE AIFCode=? AND InvestmentStrategiesCategory='P' ORDER BY AIFRecordNumber"
                                Dim DataSet6 As New DataTable
                                Dim DataAdapter6 As OleDbDataAdapter
                                Dim myCmd As OleDbCommand
                                myCmd = New OleDbCommand(cmdString, objConn)
                                myCmd.CommandType = CommandType.Text
                                myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                DataAdapter6 = New OleDbDataAdapter(myCmd)
                                DataAdapter6.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                DataAdapter6.Fill(DataSet6)

                                myCmd = Nothing

                                If DataSet6.Rows.Count > 0 Then

                                    Dim myRowFundStrategies As DataRow

                                    XmlExport.WriteStartElement("PrivateEquityFundInvestmentStrategies")
                                    For Each myRowFundStrategies In DataSet6.Rows

                                        XmlExport.WriteStartElement("PrivateEquityFundInvestmentStrategy")

                                        XmlExport.WriteElementString("PrivateEquityFundStrategyType", myRowFundStrategies("StrategyType").ToString.Trim)

                                        If myRowFundStrategies("PrimaryStrategyFlag") = 0 Then
                                            XmlExport.WriteElementString("PrimaryStrategyFlag", "false")
                                        Else
                                            XmlExport.WriteElementString("PrimaryStrategyFlag", "true")
                                        End If

                                        XmlExport.WriteElementString("StrategyNAVRate", myRowFundStrategies("StrategyNAVRate").ToString.Replace(",", "."))

                                        If IsDBNull(myRowFundStrategies("StrategyTypeOtherDescription")) = False And myRowFundStrategies("StrategyTypeOtherDescription").ToString.Trim.Length > 0 Then
                                            XmlExport.WriteElementString("StrategyTypeOtherDescription", myRowFundStrategies("StrategyTypeOtherDescription").ToString.Trim)
                                        End If

                                        XmlExport.WriteEndElement() 'PrivateEquityFundInvestmentStrategy
                                    Next
                                    XmlExport.WriteEndElement() 'PrivateEquityFundInvestmentStrategies


                                End If
                            End If
                            ' RealEstateFundStrategies
                            If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                ' This is the real-estate copy, using category 'R'. Its child
                                ' element is RealEstateFundStrategy.
                                Dim cmdString As String = "SELECT * FROM AIFInvestmentStrategies WHERE AIFCode=? AND InvestmentStrategiesCategory='R' ORDER BY AIFRecordNumber"
                                Dim DataSet11 As New DataTable
                                Dim DataAdapter11 As OleDbDataAdapter
                                Dim myCmd As OleDbCommand
                                myCmd = New OleDbCommand(cmdString, objConn)
                                myCmd.CommandType = CommandType.Text
                                myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                DataAdapter11 = New OleDbDataAdapter(myCmd)
                                DataAdapter11.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                DataAdapter11.Fill(DataSet11)

                                myCmd = Nothing

                                If DataSet11.Rows.Count > 0 Then

                                    Dim myRowFundStrategies As DataRow

                                    XmlExport.WriteStartElement("RealEstateFundInvestmentStrategies")
                                    For Each myRowFundStrategies In DataSet11.Rows

                                        XmlExport.WriteStartElement("RealEstateFundStrategy")

                                        XmlExport.WriteElementString("RealEstateFundStrategyType", myRowFundStrategies("StrategyType").ToString.Trim)

                                        If myRowFundStrategies("PrimaryStrategyFlag") = 0 Then
                                            XmlExport.WriteElementString("PrimaryStrategyFlag", "false")
                                        Else
                                            XmlExport.WriteElementString("PrimaryStrategyFlag", "true")
                                        End If

                                        XmlExport.WriteElementString("StrategyNAVRate", myRowFundStrategies("StrategyNAVRate").ToString.Replace(",", "."))

                                        If IsDBNull(myRowFundStrategies("StrategyTypeOtherDescription")) = False And myRowFundStrategies("StrategyTypeOtherDescription").ToString.Trim.Length > 0 Then
                                            XmlExport.WriteElementString("StrategyTypeOtherDescription", myRowFundStrategies("StrategyTypeOtherDescription").ToString.Trim)
                                        End If

                                        XmlExport.WriteEndElement() 'RealEstateFundStrategy
                                    Next
                                    XmlExport.WriteEndElement()  'RealEstateFundInvestmentStrategies


                                End If
                            End If
                            ' FundOfFundsStrategies
                            If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                ' This is the fund-of-funds copy, using category 'F'. Its child
                                ' element is FundOfFundsStrategy.
                                Dim cmdString As String = "SELECT * FROM AIFInvestmentStrategies WHERE AIFCode=? AND InvestmentStrategiesCategory='F' ORDER BY AIFRecordNumber"
                                Dim DataSet7 As New DataTable
                                Dim DataAdapter7 As OleDbDataAdapter
                                Dim myCmd As OleDbCommand
                                myCmd = New OleDbCommand(cmdString, objConn)
                                myCmd.CommandType = CommandType.Text
                                myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                DataAdapter7 = New OleDbDataAdapter(myCmd)
                                DataAdapter7.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                DataAdapter7.Fill(DataSet7)

                                myCmd = Nothing

                                If DataSet7.Rows.Count > 0 Then

                                    Dim myRowFundStrategies As DataRow

                                    XmlExport.WriteStartElement("FundOfFundsInvestmentStrategies")
                                    For Each myRowFundStrategies In DataSet7.Rows

                                        XmlExport.WriteStartElement("FundOfFundsStrategy")

                                        XmlExport.WriteElementString("FundOfFundsStrategyType", myRowFundStrategies("StrategyType").ToString.Trim)

                                        If myRowFundStrategies("PrimaryStrategyFlag") = 0 Then
                                            XmlExport.WriteElementString("PrimaryStrategyFlag", "false")
                                        Else
                                            XmlExport.WriteElementString("PrimaryStrategyFlag", "true")
                                        End If

                                        XmlExport.WriteElementString("StrategyNAVRate", myRowFundStrategies("StrategyNAVRate").ToString.Replace(",", "."))

                                        If IsDBNull(myRowFundStrategies("StrategyTypeOtherDescription")) = False And myRowFundStrategies("StrategyTypeOtherDescription").ToString.Trim.Length > 0 Then
                                            XmlExport.WriteElementString("StrategyTypeOtherDescription", myRowFundStrategies("StrategyTypeOtherDescription").ToString.Trim)
                                        End If

                                        XmlExport.WriteEndElement() 'FundOfFundsStrategy
                                    Next
                                    XmlExport.WriteEndElement() 'FundOfFundsInvestmentStrategies


                                End If
                            End If
                            ' OtherFundInvestmentStrategies
                            If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                ' This is the copy for other strategies, using category 'O'. Its
                                ' child element is OtherFundStrategy.
                                Dim cmdString As String = "SELECT * FROM AIFInvestmentStrategies WHERE AIFCode=? AND InvestmentStrategiesCategory='O' ORDER BY AIFRecordNumber"
                                Dim DataSet14 As New DataTable
                                Dim DataAdapter14 As OleDbDataAdapter
                                Dim myCmd As OleDbCommand
                                myCmd = New OleDbCommand(cmdString, objConn)
                                myCmd.CommandType = CommandType.Text
                                myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                DataAdapter14 = New OleDbDataAdapter(myCmd)
                                DataAdapter14.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                DataAdapter14.Fill(DataSet14)

                                myCmd = Nothing

                                If DataSet14.Rows.Count > 0 Then

                                    Dim myRowFundStrategies As DataRow

                                    XmlExport.WriteStartElement("OtherFundInvestmentStrategies")
                                    For Each myRowFundStrategies In DataSet14.Rows

                                        XmlExport.WriteStartElement("OtherFundStrategy")

                                        XmlExport.WriteElementString("OtherFundStrategyType", myRowFundStrategies("StrategyType").ToString.Trim)

                                        If myRowFundStrategies("PrimaryStrategyFlag") = 0 Then
                                            XmlExport.WriteElementString("PrimaryStrategyFlag", "false")
                                        Else
                                            XmlExport.WriteElementString("PrimaryStrategyFlag", "true")
                                        End If

                                        XmlExport.WriteElementString("StrategyNAVRate", myRowFundStrategies("StrategyNAVRate").ToString.Replace(",", "."))

                                        If IsDBNull(myRowFundStrategies("StrategyTypeOtherDescription")) = False And myRowFundStrategies("StrategyTypeOtherDescription").ToString.Trim.Length > 0 Then
                                            XmlExport.WriteElementString("StrategyTypeOtherDescription", myRowFundStrategies("StrategyTypeOtherDescription").ToString.Trim)
                                        End If

                                        XmlExport.WriteEndElement() 'OtherFundStrategy
                                    Next
                                    XmlExport.WriteEndElement()  'OtherFundInvestmentStrategies


                                End If
                            End If

                            ' These HFT values are always written, even when they are zero.
                            XmlExport.WriteElementString("HFTTransactionNumber", myFundRow("HFTTransactionNumber"))
                            ' The buy-sell market value is passed raw, with no comma replacement,
                            ' unlike the rates in this method.
                            XmlExport.WriteElementString("HFTBuySellMarketValue", myFundRow("HFTBuySellMarketValue"))

                            ' AIFDescription closes here. The main instruments traded list that
                            ' follows sits directly under AIFPrincipalInfo.
                            XmlExport.WriteEndElement() 'AIFDescription

                            'Main instruments traded (MainInstrumentTraded)
                            If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                ' Main instruments are ordered in SQL by the stored Ranking
                                ' column. The check below compares those same stored values with
                                ' 1.
                                Dim cmdString As String = "SELECT * FROM AIFMainInstrumentsTraded WHERE AIFCode=? ORDER BY Ranking"
                                Dim DataSet10 As New DataTable
                                Dim DataAdapter10 As OleDbDataAdapter
                                Dim myCmd As OleDbCommand
                                myCmd = New OleDbCommand(cmdString, objConn)
                                myCmd.CommandType = CommandType.Text
                                myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                DataAdapter10 = New OleDbDataAdapter(myCmd)
                                DataAdapter10.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                DataAdapter10.Fill(DataSet10)

                                myCmd = Nothing

                                ' When the fund has no rows here, no MainInstrumentsTraded element
                                ' is written and no order check runs.
                                If DataSet10.Rows.Count > 0 Then
                                    Dim myRowMainInstruments As DataRow
                                    XmlExport.WriteStartElement("MainInstrumentsTraded")

                                    ' These two variables are declared inside this If, so they
                                    ' start fresh for each fund.
                                    Dim lastPositionValue As Double = 0
                                    Dim notInProgress10 As String = ""

                                    ' Rows come sorted by Ranking from the query, so the checks
                                    ' below assume rows arrive in rank order. A row whose
                                    ' SubAssetType is "NTA_NTA_NOTA" writes only Ranking and
                                    ' SubAssetType. Any real row after it is rejected, and
                                    ' PositionValue must not increase from one real row to the
                                    ' next.
                                    For Each myRowMainInstruments In DataSet10.Rows

                                        XmlExport.WriteStartElement("MainInstrumentTraded")

                                        ' Ranking is written as stored. The order checks depend on
                                        ' the SQL sort by this column, not on the written value.
                                        XmlExport.WriteElementString("Ranking", myRowMainInstruments("Ranking"))
                                        XmlExport.WriteElementString("SubAssetType", myRowMainInstruments("SubAssetType").ToString.Trim)

                                        If myRowMainInstruments("SubAssetType").ToString.Trim <> "NTA_NTA_NOTA" Then
                                            ' lastPositionValue starts at 0, so this guard is what
                                            ' lets the rank-1 row through. Without it, any
                                            ' positive first value would count as larger than the
                                            ' previous one and be rejected.
                                            If myRowMainInstruments("Ranking") > 1 Then
                                                ' For example, rows ranked 1 to 3 with values 500,
                                                ' 500 and 700 are rejected at rank 3. With 500, then
                                                ' "NTA_NTA_NOTA", then 200, rank 3 is rejected
                                                ' because of the marker.
                                                If notInProgress10 = "NTA_NTA_NOTA" Or myRowMainInstruments("PositionValue") > lastPositionValue Then
                                                    MsgBox("Main instruments traded for fund " & FundCode & " are not in the correct order.", MsgBoxStyle.Critical)
                                                    Throw New ApplicationException("ValidationErrorUser")
                                                End If
                                            End If
                                            ' The instrument code type and name are written for
                                            ' every real row, before any identification block.
                                            XmlExport.WriteElementString("InstrumentCodeType", myRowMainInstruments("InstrumentCodeType").ToString.Trim)
                                            XmlExport.WriteElementString("InstrumentName", myRowMainInstruments("InstrumentName").ToString.Trim)

                                            ' ISIN writes a single identifier and AII writes the
                                            ' six-part exchange identification. Any other code
                                            ' type writes neither block.
                                            If myRowMainInstruments("InstrumentCodeType").ToString.Trim = "ISIN" Then
                                                XmlExport.WriteElementString("ISINInstrumentIdentification", myRowMainInstruments("ISINInstrumentIdentification").ToString.Trim)
                                            ElseIf myRowMainInstruments("InstrumentCodeType").ToString.Trim = "AII" Then
                                                XmlExport.WriteStartElement("AIIInstrumentIdentification")
                                                XmlExport.WriteElementString("AIIExchangeCode", myRowMainInstruments("AIIExchangeCode").ToString.Trim)
                                                XmlExport.WriteElementString("AIIProductCode", myRowMainInstruments("AIIProductCode").ToString.Trim)
                                                XmlExport.WriteElementString("AIIDerivativeType", myRowMainInstruments("AIIDerivativeType").ToString.Trim)
                                                XmlExport.WriteElementString("AIIPutCallIdentifier", myRowMainInstruments("AIIPutCallIdentifier").ToString.Trim)
                                                ' Like the registration date, a non-date value here
                                                ' is not formatted as a date.
                                                XmlExport.WriteElementString("AIIExpiryDate", Format(myRowMainInstruments("AIIExpiryDate"), "yyyy-MM-dd"))
                                                ' The strike price gets the comma replacement. The
                                                ' expiry date above is formatted separately.
                                                XmlExport.WriteElementString("AIIStrikePrice", myRowMainInstruments("AIIStrikePrice").ToString.Replace(",", "."))
                                                XmlExport.WriteEndElement() 'AIIInstrumentIdentification
                                            End If

                                            ' PositionValue is written raw. The stored copy sets
                                            ' the ceiling for the next row's check.
                                            XmlExport.WriteElementString("PositionValue", myRowMainInstruments("PositionValue"))
                                            ' This is stored only for real rows, so an empty row
                                            ' does not reset the bar. Later real rows are already
                                            ' rejected by the empty-row marker.
                                            lastPositionValue = myRowMainInstruments("PositionValue")

                                            XmlExport.WriteElementString("PositionType", myRowMainInstruments("PositionType").ToString.Trim)

                                            ' The hedging rate belongs only to short positions,
                                            ' marked by "S" exactly.
                                            If myRowMainInstruments("PositionType").ToString.Trim = "S" Then
                                                XmlExport.WriteElementString("ShortPositionHedgingRate", myRowMainInstruments("ShortPositionHedgingRate").ToString.Replace(",", "."))
                                            End If
                                        Else
                                            notInProgress10 = "NTA_NTA_NOTA"
                                        End If

                                        XmlExport.WriteEndElement() 'MainInstrumentTraded
                                    Next
                                    XmlExport.WriteEndElement() 'MainInstrumentsTraded
                                End If
                            End If

                            'NAVGeographicalFocus
                            XmlExport.WriteStartElement("NAVGeographicalFocus")

                            ' Every region rate is always written, so each fund row must have all
                            ' eight values.
                            XmlExport.WriteElementString("AfricaNAVRate", myFundRow("AfricaNAVRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("AsiaPacificNAVRate", myFundRow("AsiaPacificNAVRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("EuropeNAVRate", myFundRow("EuropeNAVRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("EEANAVRate", myFundRow("EEANAVRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("MiddleEastNAVRate", myFundRow("MiddleEastNAVRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("NorthAmericaNAVRate", myFundRow("NorthAmericaNAVRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("SouthAmericaNAVRate", myFundRow("SouthAmericaNAVRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("SupraNationalNAVRate", myFundRow("SupraNationalNAVRate").ToString.Replace(",", "."))

                            ' The NAV focus closes here. The AUM focus that follows lists the same
                            ' eight regions in the same order.
                            XmlExport.WriteEndElement() 'NAVGeographicalFocus

                            'AUMGeographicalFocus
                            XmlExport.WriteStartElement("AUMGeographicalFocus")

                            XmlExport.WriteElementString("AfricaAUMRate", myFundRow("AfricaAUMRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("AsiaPacificAUMRate", myFundRow("AsiaPacificAUMRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("EuropeAUMRate", myFundRow("EuropeAUMRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("EEAAUMRate", myFundRow("EEAAUMRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("MiddleEastAUMRate", myFundRow("MiddleEastAUMRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("NorthAmericaAUMRate", myFundRow("NorthAmericaAUMRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("SouthAmericaAUMRate", myFundRow("SouthAmericaAUMRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("SupraNationalAUMRate", myFundRow("SupraNationalAUMRate").ToString.Replace(",", "."))

                            XmlExport.WriteEndElement() 'AUMGeographicalFocus

                            'PrincipalExposures
                            If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                ' Principal exposures, portfolio concentrations and fund principal
                                ' markets are all ordered by Ranking in SQL. The order checks
                                ' depend on that ORDER BY.
                                Dim cmdString As String = "SELECT * FROM AIFPrincipalExposures WHERE AIFCode=? ORDER BY Ranking"
                                Dim DataSet12 As New DataTable
                                Dim DataAdapter12 As OleDbDataAdapter
                                Dim myCmd As OleDbCommand
                                myCmd = New OleDbCommand(cmdString, objConn)
                                myCmd.CommandType = CommandType.Text
                                myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                DataAdapter12 = New OleDbDataAdapter(myCmd)
                                DataAdapter12.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                DataAdapter12.Fill(DataSet12)

                                myCmd = Nothing

                                If DataSet12.Rows.Count > 0 Then
                                    Dim myRowPrinExps As DataRow
                                    XmlExport.WriteStartElement("PrincipalExposures")

                                    ' These locals are new in each fund's pass. The portfolio
                                    ' concentration and principal market blocks below declare
                                    ' their own copies.
                                    Dim lastAgrValue As Double = 0
                                    Dim notIn As String = ""
                                    ' The same order rule applies to principal exposures. "NTA"
                                    ' marks an empty row, no real row may follow one, and
                                    ' AggregatedValueAmount must not increase from rank 2 on. For
                                    ' example, 80, 50, then NTA passes, but NTA followed by 50 is
                                    ' rejected.
                                    For Each myRowPrinExps In DataSet12.Rows

                                        XmlExport.WriteStartElement("PrincipalExposure")

                                        ' Ranking is written as stored, and it is written for
                                        ' "NTA" rows too.
                                        XmlExport.WriteElementString("Ranking", myRowPrinExps("Ranking"))
                                        XmlExport.WriteElementString("AssetMacroType", myRowPrinExps("AssetMacroType").ToString.Trim)

                                        If myRowPrinExps("AssetMacroType").ToString.Trim <> "NTA" Then
                                            If myRowPrinExps("Ranking") > 1 Then
                                                ' For example, ranks 1 and 2 with amounts 80 and 90
                                                ' are rejected at rank 2, because 90 is greater than
                                                ' 80.
                                                If notIn = "NTA" Or myRowPrinExps("AggregatedValueAmount") > lastAgrValue Then
                                                    MsgBox("Principal Exposures for fund " & FundCode & " are not in the correct order.", MsgBoxStyle.Critical)
                                                    Throw New ApplicationException("ValidationErrorUser")
                                                End If
                                            End If
                                            ' Empty "NTA" rows write only Ranking and
                                            ' AssetMacroType. All detail elements are skipped for
                                            ' them.
                                            XmlExport.WriteElementString("SubAssetType", myRowPrinExps("SubAssetType").ToString.Trim)

                                            XmlExport.WriteElementString("PositionType", myRowPrinExps("PositionType").ToString.Trim)

                                            ' The amount is written raw, and the next statement
                                            ' stores it. Only real rows move the ceiling.
                                            XmlExport.WriteElementString("AggregatedValueAmount", myRowPrinExps("AggregatedValueAmount"))
                                            lastAgrValue = myRowPrinExps("AggregatedValueAmount")

                                            XmlExport.WriteElementString("AggregatedValueRate", myRowPrinExps("AggregatedValueRate").ToString.Replace(",", "."))

                                            ' The counterparty element is written only when a
                                            ' counterparty name is present. BIC and LEI are each
                                            ' optional inside it.
                                            If IsDBNull(myRowPrinExps("CounterpartyEntityName")) = False And myRowPrinExps("CounterpartyEntityName").ToString.Trim.Length > 0 Then
                                                XmlExport.WriteStartElement("CounterpartyIdentification")
                                                XmlExport.WriteElementString("EntityName", myRowPrinExps("CounterpartyEntityName").ToString.Trim)

                                                If IsDBNull(myRowPrinExps("EntityIdentificationBIC")) = False And myRowPrinExps("EntityIdentificationBIC").ToString.Trim.Length > 0 Then
                                                    XmlExport.WriteElementString("EntityIdentificationBIC", myRowPrinExps("EntityIdentificationBIC").ToString.Trim)
                                                End If

                                                If IsDBNull(myRowPrinExps("EntityIdentificationLEI")) = False And myRowPrinExps("EntityIdentificationLEI").ToString.Trim.Length > 0 Then
                                                    XmlExport.WriteElementString("EntityIdentificationLEI", myRowPrinExps("EntityIdentificationLEI").ToString.Trim)
                                                End If

                                                XmlExport.WriteEndElement() 'CounterpartyIdentification
                                            End If

                                        Else
                                            notIn = "NTA"
                                        End If

                                        XmlExport.WriteEndElement() 'PrincipalExposure
                                    Next
                                    XmlExport.WriteEndElement() 'PrincipalExposures
                                End If
                            End If

                            'MostImportantConcentration
                            XmlExport.WriteStartElement("MostImportantConcentration")

                            'PortfolioConcentrations
                            If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                Dim cmdString As String = "SELECT * FROM AIFPortfolioConcentrations WHERE AIFCode=? ORDER BY Ranking"
                                Dim DataSet13 As New DataTable
                                Dim DataAdapter13 As OleDbDataAdapter
                                Dim myCmd As OleDbCommand
                                myCmd = New OleDbCommand(cmdString, objConn)
                                myCmd.CommandType = CommandType.Text
                                myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                DataAdapter13 = New OleDbDataAdapter(myCmd)
                                DataAdapter13.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                DataAdapter13.Fill(DataSet13)

                                myCmd = Nothing

                                ' MostImportantConcentration was opened before this query, so it
                                ' is written even when the fund has no concentration rows.
                                If DataSet13.Rows.Count > 0 Then
                                    Dim myRowPrtCs As DataRow
                                    XmlExport.WriteStartElement("PortfolioConcentrations")
                                    Dim lastAgrValue As Double = 0
                                    Dim notIn As String = ""
                                    ' Portfolio concentrations follow the same order rule, with
                                    ' "NTA_NTA" as the empty marker. The amount check starts at
                                    ' rank 2 because lastAgrValue starts at 0.
                                    For Each myRowPrtCs In DataSet13.Rows

                                        XmlExport.WriteStartElement("PortfolioConcentration")

                                        XmlExport.WriteElementString("Ranking", myRowPrtCs("Ranking"))
                                        XmlExport.WriteElementString("AssetType", myRowPrtCs("AssetType").ToString.Trim)

                                        If myRowPrtCs("AssetType").ToString.Trim <> "NTA_NTA" Then
                                            If myRowPrtCs("Ranking") > 1 Then
                                                ' For example, ranks 1 to 3 with 70, then "NTA_NTA",
                                                ' then 20 are rejected at rank 3 because of the
                                                ' marker.
                                                If notIn = "NTA_NTA" Or myRowPrtCs("AggregatedValueAmount") > lastAgrValue Then
                                                    MsgBox("Portfolio Concentrations for fund " & FundCode & " are not in the correct order.", MsgBoxStyle.Critical)
                                                    Throw New ApplicationException("ValidationErrorUser")
                                                End If
                                            End If
                                            ' An "NTA_NTA" row writes only its Ranking and
                                            ' AssetType. Position, market, amount and rate are
                                            ' left out.
                                            XmlExport.WriteElementString("PositionType", myRowPrtCs("PositionType").ToString.Trim)

                                            ' MarketIdentification is written for every real
                                            ' concentration row. MarketCode appears only for
                                            ' "MIC".
                                            XmlExport.WriteStartElement("MarketIdentification")
                                            XmlExport.WriteElementString("MarketCodeType", myRowPrtCs("MarketType").ToString.Trim)
                                            If myRowPrtCs("MarketType").ToString.Trim = "MIC" Then
                                                XmlExport.WriteElementString("MarketCode", myRowPrtCs("MarketCode").ToString.Trim)
                                            End If
                                            XmlExport.WriteEndElement() 'MarketIdentification

                                            XmlExport.WriteElementString("AggregatedValueAmount", myRowPrtCs("AggregatedValueAmount"))
                                            lastAgrValue = myRowPrtCs("AggregatedValueAmount")

                                            XmlExport.WriteElementString("AggregatedValueRate", myRowPrtCs("AggregatedValueRate").ToString.Replace(",", "."))
                                            If IsDBNull(myRowPrtCs("CounterpartyEntityName")) = False And myRowPrtCs("CounterpartyEntityName").ToString.Trim.Length > 0 Then
                                                ' Counterparty details are written only for an "OTC"
                                                ' market type that also has a counterparty name. A
                                                ' name on any other market type is ignored.
                                                If myRowPrtCs("MarketType").ToString.Trim = "OTC" Then
                                                    XmlExport.WriteStartElement("CounterpartyIdentification")
                                                    XmlExport.WriteElementString("EntityName", myRowPrtCs("CounterpartyEntityName").ToString.Trim)

                                                    If IsDBNull(myRowPrtCs("EntityIdentificationBIC")) = False And myRowPrtCs("EntityIdentificationBIC").ToString.Trim.Length > 0 Then
                                                        XmlExport.WriteElementString("EntityIdentificationBIC", myRowPrtCs("EntityIdentificationBIC").ToString.Trim)
                                                    End If

                                                    If IsDBNull(myRowPrtCs("EntityIdentificationLEI")) = False And myRowPrtCs("EntityIdentificationLEI").ToString.Trim.Length > 0 Then
                                                        XmlExport.WriteElementString("EntityIdentificationLEI", myRowPrtCs("EntityIdentificationLEI").ToString.Trim)
                                                    End If
                                                    XmlExport.WriteEndElement() 'CounterpartyIdentification
                                                End If
                                            End If
                                        Else
                                            notIn = "NTA_NTA"
                                        End If

                                        XmlExport.WriteEndElement() 'PortfolioConcentration
                                    Next
                                    XmlExport.WriteEndElement() 'PortfolioConcentrations
                                End If
                            End If


                            'TypicalPositionSize
                            If IsDBNull(myFundRow("TypicalPositionSize")) = False And myFundRow("TypicalPositionSize").ToString.Trim.Length > 0 Then
                                ' The typical position size is optional and left out when empty.
                                XmlExport.WriteElementString("TypicalPositionSize", myFundRow("TypicalPositionSize").ToString.Trim)
                            End If

                            'AIFPrincipalMarkets
                            If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                Dim cmdString As String = "SELECT * FROM AIFPrincipalMarket WHERE AIFCode=? ORDER BY Ranking"
                                Dim DataSet15 As New DataTable
                                Dim DataAdapter15 As OleDbDataAdapter
                                Dim myCmd As OleDbCommand
                                myCmd = New OleDbCommand(cmdString, objConn)
                                myCmd.CommandType = CommandType.Text
                                myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                DataAdapter15 = New OleDbDataAdapter(myCmd)
                                DataAdapter15.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                DataAdapter15.Fill(DataSet15)

                                myCmd = Nothing
                                ' No AIFPrincipalMarkets element is written when the fund has no
                                ' rows.
                                If DataSet15.Rows.Count > 0 Then
                                    Dim myRowPrtMkts As DataRow
                                    XmlExport.WriteStartElement("AIFPrincipalMarkets")

                                    ' This lastAggrValue is a new local, separate from the
                                    ' manager's variable of the same name. That one belonged to
                                    ' the manager loop's scope.
                                    Dim lastAggrValue As Double = 0
                                    Dim notIn As String = ""

                                    ' Fund principal markets follow the same rule as the manager's
                                    ' five slots, with "NOT" as the empty marker. Here the rows
                                    ' come from a table sorted by Ranking instead of fixed
                                    ' columns, so the number of rows is not limited to five.
                                    For Each myRowPrtMkts In DataSet15.Rows

                                        XmlExport.WriteStartElement("AIFPrincipalMarket")
                                        XmlExport.WriteElementString("Ranking", myRowPrtMkts("Ranking"))

                                        XmlExport.WriteStartElement("MarketIdentification")
                                        XmlExport.WriteElementString("MarketCodeType", myRowPrtMkts("MarketType").ToString.Trim)
                                        If myRowPrtMkts("MarketType").ToString.Trim = "MIC" Then
                                            XmlExport.WriteElementString("MarketCode", myRowPrtMkts("MarketCode").ToString.Trim)
                                        End If
                                        XmlExport.WriteEndElement() 'MarketIdentification

                                        ' A "NOT" market row keeps its MarketIdentification but
                                        ' has no amount.
                                        If myRowPrtMkts("MarketType").ToString.Trim <> "NOT" Then
                                            If myRowPrtMkts("Ranking") > 1 Then
                                                ' For example, a rank 1 of "NOT" followed by a rank
                                                ' 2 of "MIC" is rejected. So is a rank 2 amount of
                                                ' 150 after a rank 1 amount of 100.
                                                If notIn = "NOT" Or myRowPrtMkts("AggregatedValueAmount") > lastAggrValue Then
                                                    MsgBox("Principal Markets for fund " & FundCode & " are not in the correct order.", MsgBoxStyle.Critical)
                                                    Throw New ApplicationException("ValidationErrorUser")
                                                End If
                                            End If

                                            XmlExport.WriteElementString("AggregatedValueAmount", myRowPrtMkts("AggregatedValueAmount"))
                                            lastAggrValue = myRowPrtMkts("AggregatedValueAmount")
                                        Else
                                            notIn = "NOT"
                                        End If

                                        XmlExport.WriteEndElement() 'AIFPrincipalMarket
                                    Next
                                    XmlExport.WriteEndElement() ' AIFPrincipalMarkets
                                End If
                            End If

                            'investorConcentration
                            XmlExport.WriteStartElement("InvestorConcentration")
                            ' All three investor concentration rates are always written and use
                            ' the dot decimal separator.
                            XmlExport.WriteElementString("MainBeneficialOwnersRate", myFundRow("MainBeneficialOwnersRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("ProfessionalInvestorConcentrationRate", myFundRow("ProfessionalInvestorConcentrationRate").ToString.Replace(",", "."))
                            XmlExport.WriteElementString("RetailInvestorConcentrationRate", myFundRow("RetailInvestorConcentrationRate").ToString.Replace(",", "."))
                            XmlExport.WriteEndElement() ' InvestorConcentration

                            ' MostImportantConcentration closes after InvestorConcentration. It
                            ' therefore contains the portfolio concentrations, the typical
                            ' position size, the principal markets and the investor concentration.
                            XmlExport.WriteEndElement() 'MostImportantConcentration
                            ' AIFPrincipalInfo closes here. Everything from the fund
                            ' identification to the concentration data sits inside it.
                            XmlExport.WriteEndElement() 'AIFPrincipalInfo

                            ' The whole individual block depends on NoUsers being 1. Asset type
                            ' exposures and turnovers inside it are mandatory, and the export
                            ' stops if either table has no rows for the fund.
                            If NoUsers = 1 Then

                                ' AIFIndividualInfo opens with IndividualExposure. That element
                                ' holds the asset-type exposures, the turnovers, the currency
                                ' exposures and, for PEQF funds, the companies with dominant
                                ' influence.
                                XmlExport.WriteStartElement("AIFIndividualInfo")
                                XmlExport.WriteStartElement("IndividualExposure")

                                'AssetTypeExposures (AIFAssetTypeExposures)
                                If myFundRow("AIFcode").ToString.Trim.Length > 0 Then

                                    Dim cmdString As String = "SELECT * FROM AIFAssetTypeExposures WHERE AIFCode=? ORDER BY AIFRecordNumber"
                                    Dim DataSet3 As New DataTable
                                    Dim DataAdapter3 As OleDbDataAdapter
                                    Dim myCmd As OleDbCommand
                                    myCmd = New OleDbCommand(cmdString, objConn)
                                    myCmd.CommandType = CommandType.Text
                                    myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                    DataAdapter3 = New OleDbDataAdapter(myCmd)
                                    DataAdapter3.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    DataAdapter3.Fill(DataSet3)

                                    myCmd = Nothing

                                    If DataSet3.Rows.Count > 0 Then

                                        Dim myAssetTypeExpos As DataRow

                                        XmlExport.WriteStartElement("AssetTypeExposures")
                                        For Each myAssetTypeExpos In DataSet3.Rows

                                            XmlExport.WriteStartElement("AssetTypeExposure")

                                            Dim fundexp As String
                                            ' The trimmed sub-asset type is kept in fundexp, so
                                            ' the same value is both written and tested against
                                            ' the three gross-value types.
                                            fundexp = myAssetTypeExpos("SubAssetType").ToString.Trim
                                            XmlExport.WriteElementString("SubAssetType", fundexp)

                                            ' These three derivative types report one gross value.
                                            ' Every other sub-asset type reports a long value and
                                            ' a short value.
                                            If fundexp = "DER_FEX_INVT" Or fundexp = "DER_FEX_HEDG" Or fundexp = "DER_IRD_INTR" Then
                                                ' For DER_FEX_INVT, for example, only GrossValue
                                                ' appears, and the LongValue and ShortValue columns
                                                ' are not read.
                                                XmlExport.WriteElementString("GrossValue", myAssetTypeExpos("GrossValue"))
                                            Else
                                                ' For every other type, the long and short values
                                                ' are both written raw.
                                                XmlExport.WriteElementString("LongValue", myAssetTypeExpos("LongValue"))
                                                XmlExport.WriteElementString("ShortValue", myAssetTypeExpos("ShortValue"))
                                            End If
                                            XmlExport.WriteEndElement() 'AssetTypeExposure

                                        Next
                                        XmlExport.WriteEndElement() 'AssetTypeExposures
                                    Else
                                        ' In extended mode an empty exposure table stops the
                                        ' export. Currency exposures below are optional and write
                                        ' nothing when empty.
                                        MsgBox("Asset Type Exposures for fund " & FundCode & " is not completed.", MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If

                                End If

                                'AssetTypeTurnovers (AIFAssetTypeTurnover)
                                If myFundRow("AIFcode").ToString.Trim.Length > 0 Then

                                    Dim cmdString As String = "SELECT * FROM AIFAssetTypeTurnover WHERE AIFCode=? ORDER BY AIFRecordNumber"
                                    Dim DataSet4 As New DataTable
                                    Dim DataAdapter4 As OleDbDataAdapter
                                    Dim myCmd As OleDbCommand
                                    myCmd = New OleDbCommand(cmdString, objConn)
                                    myCmd.CommandType = CommandType.Text
                                    myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                    DataAdapter4 = New OleDbDataAdapter(myCmd)
                                    DataAdapter4.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    DataAdapter4.Fill(DataSet4)

                                    myCmd = Nothing

                                    If DataSet4.Rows.Count > 0 Then

                                        Dim myAssetTypeTurn As DataRow
                                        XmlExport.WriteStartElement("AssetTypeTurnovers")
                                        For Each myAssetTypeTurn In DataSet4.Rows

                                            XmlExport.WriteStartElement("TurnoverSubAssetType")
                                            Dim fundexp As String
                                            ' fundexp here is a new local in this loop's scope,
                                            ' separate from the variable of the same name in the
                                            ' exposures loop.
                                            fundexp = myAssetTypeTurn("TurnoverSubAssetType").ToString.Trim
                                            XmlExport.WriteElementString("SubAssetType", fundexp)

                                            ' The listed derivative turnover types carry both
                                            ' market and notional values. All other types carry
                                            ' only the market value.
                                            If fundexp = "DER_EQD_EQD" Or fundexp = "DER_FID_FID" Or fundexp = "DER_CDS_CDS" Or fundexp = "DER_FEX_INV" Or fundexp = "DER_FEX_HED" Or fundexp = "DER_IRD_IRD" Or fundexp = "DER_CTY_CTY" Or fundexp = "DER_OTH_OTH" Then
                                                ' For the eight listed types both values are
                                                ' written. For example, DER_IRD_IRD gets MarketValue
                                                ' followed by NotionalValue.
                                                XmlExport.WriteElementString("MarketValue", myAssetTypeTurn("MarketValue"))
                                                XmlExport.WriteElementString("NotionalValue", myAssetTypeTurn("NotionalValue"))
                                            Else
                                                ' Other types write MarketValue only, and their
                                                ' NotionalValue column is not read.
                                                XmlExport.WriteElementString("MarketValue", myAssetTypeTurn("MarketValue"))
                                            End If

                                            XmlExport.WriteEndElement() 'TurnoverSubAssetType
                                        Next
                                        XmlExport.WriteEndElement()  'AssetTypeTurnovers
                                    Else
                                        MsgBox("Asset Type Turnovers for fund " & FundCode & " is not completed.", MsgBoxStyle.Critical)
                                        Throw New ApplicationException("ValidationErrorUser")
                                    End If

                                End If

                                'CurrencyExposures (AIFCurrencyExposures)
                                If myFundRow("AIFcode").ToString.Trim.Length > 0 Then

                                    ' DataSet4 is declared again here. The earlier DataSet4
                                    ' belonged to the turnover block's scope, so the names do not
                                    ' clash.
                                    Dim cmdString As String = "SELECT * FROM AIFCurrencyExposures WHERE AIFCode=? ORDER BY AIFRecordNumber"
                                    Dim DataSet4 As New DataTable
                                    Dim DataAdapter4 As OleDbDataAdapter
                                    Dim myCmd As OleDbCommand
                                    myCmd = New OleDbCommand(cmdString, objConn)
                                    myCmd.CommandType = CommandType.Text
                                    myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                    DataAdapter4 = New OleDbDataAdapter(myCmd)
                                    DataAdapter4.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    DataAdapter4.Fill(DataSet4)

                                    myCmd = Nothing

                                    If DataSet4.Rows.Count > 0 Then

                                        Dim myAssetTypeCurr As DataRow
                                        XmlExport.WriteStartElement("CurrencyExposures")
                                        For Each myAssetTypeCurr In DataSet4.Rows

                                            XmlExport.WriteStartElement("CurrencyExposure")
                                            XmlExport.WriteElementString("ExposureCurrency", myAssetTypeCurr("ExposureCurrency").ToString.Trim)
                                            ' Long and short values are written as stored, with no
                                            ' decimal-separator replacement.
                                            XmlExport.WriteElementString("LongPositionValue", myAssetTypeCurr("LongPositionValue"))
                                            XmlExport.WriteElementString("ShortPositionValue", myAssetTypeCurr("ShortPositionValue"))

                                            XmlExport.WriteEndElement() 'CurrencyExposure
                                        Next
                                        XmlExport.WriteEndElement() 'CurrencyExposures

                                    End If
                                End If


                                'CompaniesDominantInfluence
                                If myFundRow("AIFcode").ToString.Trim.Length > 0 And fundInvestStrategy1 = "PEQF" Then

                                    ' This list is read only when the predominant type is exactly
                                    ' "PEQF", after trimming. Case matters, because there is no
                                    ' ToUpper here.
                                    Dim cmdString As String = "SELECT * FROM AIFCompaniesDominantInfluence WHERE AIFCode=? ORDER BY AIFRecordNumber"
                                    Dim DataSet16 As New DataTable
                                    Dim DataAdapter16 As OleDbDataAdapter
                                    Dim myCmd As OleDbCommand
                                    myCmd = New OleDbCommand(cmdString, objConn)
                                    myCmd.CommandType = CommandType.Text
                                    myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                    DataAdapter16 = New OleDbDataAdapter(myCmd)
                                    DataAdapter16.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    DataAdapter16.Fill(DataSet16)

                                    myCmd = Nothing

                                    ' A PEQF fund with no rows in this table writes nothing here,
                                    ' and the export is not stopped.
                                    If DataSet16.Rows.Count > 0 Then

                                        Dim myCompDominantInfluence As DataRow
                                        XmlExport.WriteStartElement("CompaniesDominantInfluence")
                                        For Each myCompDominantInfluence In DataSet16.Rows

                                            ' CompanyIdentification nests inside
                                            ' CompanyDominantInfluence and holds the name plus
                                            ' optional BIC and LEI.
                                            XmlExport.WriteStartElement("CompanyDominantInfluence")
                                            XmlExport.WriteStartElement("CompanyIdentification")
                                            XmlExport.WriteElementString("EntityName", myCompDominantInfluence("EntityName").ToString.Trim)
                                            If IsDBNull(myCompDominantInfluence("EntityIdentificationBIC")) = False And myCompDominantInfluence("EntityIdentificationBIC").ToString.Trim.Length > 0 Then
                                                XmlExport.WriteElementString("EntityIdentificationBIC", myCompDominantInfluence("EntityIdentificationBIC").ToString.Trim)
                                            End If
                                            If IsDBNull(myCompDominantInfluence("EntityIdentificationLEI")) = False And myCompDominantInfluence("EntityIdentificationLEI").ToString.Trim.Length > 0 Then
                                                XmlExport.WriteElementString("EntityIdentificationLEI", myCompDominantInfluence("EntityIdentificationLEI").ToString.Trim)
                                            End If

                                            XmlExport.WriteEndElement() 'CompanyIdentification
                                            XmlExport.WriteElementString("TransactionType", myCompDominantInfluence("TransactionType").ToString.Trim)
                                            ' Only the "OTHR" transaction type carries a free-text
                                            ' description.
                                            If myCompDominantInfluence("TransactionType").ToString.Trim = "OTHR" Then
                                                XmlExport.WriteElementString("OtherTransactionTypeDescription", myCompDominantInfluence("OtherTransactionTypeDescription").ToString.Trim)
                                            End If
                                            ' The voting rights rate is always written, with a dot
                                            ' decimal separator.
                                            XmlExport.WriteElementString("VotingRightsRate", myCompDominantInfluence("VotingRightsRate").ToString.Replace(",", "."))
                                            XmlExport.WriteEndElement() 'CompanyDominantInfluence
                                        Next
                                        XmlExport.WriteEndElement() 'CompaniesDominantInfluence

                                    End If
                                End If

                                ' This closes the IndividualExposure element opened at the start
                                ' of the individual block.
                                XmlExport.WriteEndElement() ' Individual Exposures

                                ' RiskProfile groups the market, counterparty and liquidity risk
                                ' profiles, operational risk and the stress tests. It closes just
                                ' before AIFLeverageInfo.
                                XmlExport.WriteStartElement("RiskProfile")


                                XmlExport.WriteStartElement("MarketRiskProfile")

                                ' The annual return rate is always written, even when the fund has
                                ' no market risk measures.
                                XmlExport.WriteElementString("AnnualInvestmentReturnRate", myFundRow("AnnualInvestmentReturnRate").ToString.Replace(",", "."))

                                If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                    Dim cmdString As String = "SELECT * FROM AIFMarketRiskMeasures WHERE AIFCode=? ORDER BY AIFRecordNumber"
                                    Dim DataSet17 As New DataTable
                                    Dim DataAdapter17 As OleDbDataAdapter
                                    Dim myCmd As OleDbCommand
                                    myCmd = New OleDbCommand(cmdString, objConn)
                                    myCmd.CommandType = CommandType.Text
                                    myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                    DataAdapter17 = New OleDbDataAdapter(myCmd)
                                    DataAdapter17.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    DataAdapter17.Fill(DataSet17)

                                    myCmd = Nothing

                                    If DataSet17.Rows.Count > 0 Then

                                        Dim myMarketRiskMeasures As DataRow
                                        XmlExport.WriteStartElement("MarketRiskMeasures")
                                        For Each myMarketRiskMeasures In DataSet17.Rows

                                            XmlExport.WriteStartElement("MarketRiskMeasure")

                                            Dim ItemText As String
                                            ItemText = myMarketRiskMeasures("RiskMeasureType").ToString.Trim
                                            XmlExport.WriteElementString("RiskMeasureType", ItemText)

                                            ' Each risk measure type writes its own value layout.
                                            ' A type not listed here writes only its name and the
                                            ' optional description.
                                            Select Case ItemText
                                                Case "NET_EQTY_DELTA", "NET_FX_DELTA", "NET_CTY_DELTA"
                                                    XmlExport.WriteElementString("RiskMeasureValue", myMarketRiskMeasures("RiskMeasureValue").ToString.Replace(",", "."))

                                                ' NET_DV01 and NET_CS01 write three maturity buckets
                                                ' inside BucketRiskMeasureValues, each using the dot
                                                ' separator.
                                                Case "NET_DV01", "NET_CS01"
                                                    XmlExport.WriteStartElement("BucketRiskMeasureValues")
                                                    XmlExport.WriteElementString("LessFiveYearsRiskMeasureValue", myMarketRiskMeasures("LessFiveYearsRiskMeasureValue").ToString.Replace(",", "."))
                                                    XmlExport.WriteElementString("FifthteenYearsRiskMeasureValue", myMarketRiskMeasures("FifthteenYearsRiskMeasureValue").ToString.Replace(",", "."))
                                                    XmlExport.WriteElementString("MoreFifthteenYearsRiskMeasureValue", myMarketRiskMeasures("MoreFifthteenYearsRiskMeasureValue").ToString.Replace(",", "."))
                                                    XmlExport.WriteEndElement() ' BucketRiskMeasureValues

                                                Case "VEGA_EXPO"
                                                    XmlExport.WriteStartElement("VegaRiskMeasureValues")
                                                    XmlExport.WriteElementString("CurrentMarketRiskMeasureValue", myMarketRiskMeasures("CurrentMarketRiskMeasureValue").ToString.Replace(",", "."))
                                                    XmlExport.WriteElementString("LowerMarketRiskMeasureValue", myMarketRiskMeasures("LowerMarketRiskMeasureValue").ToString.Replace(",", "."))
                                                    XmlExport.WriteElementString("HigherMarketRiskMeasureValue", myMarketRiskMeasures("HigherMarketRiskMeasureValue").ToString.Replace(",", "."))
                                                    XmlExport.WriteEndElement() ' VegaRiskMeasureValues

                                                Case "VAR"
                                                    XmlExport.WriteStartElement("VARRiskMeasureValues")
                                                    XmlExport.WriteElementString("VARValue", myMarketRiskMeasures("VARValue").ToString.Replace(",", "."))
                                                    XmlExport.WriteElementString("VARCalculationMethodCodeType", myMarketRiskMeasures("VARCalculationMethodCodeType").ToString.Trim)
                                                    XmlExport.WriteEndElement() 'VARRiskMeasureValues

                                            End Select

                                            ' The description is optional for every risk measure
                                            ' type and is left out when null or blank.
                                            If IsDBNull(myMarketRiskMeasures("RiskMeasureDescription")) = False And myMarketRiskMeasures("RiskMeasureDescription").ToString.Trim.Length > 0 Then
                                                XmlExport.WriteElementString("RiskMeasureDescription", myMarketRiskMeasures("RiskMeasureDescription").ToString.Trim)
                                            End If

                                            XmlExport.WriteEndElement() ' MarketRiskMeasure
                                        Next
                                        XmlExport.WriteEndElement() 'MarketRiskMeasures

                                    End If
                                End If

                                XmlExport.WriteEndElement() 'MarketRiskProfile

                                ' CounterpartyRiskProfile holds the trading and clearing rates,
                                ' the collateral, both counterparty exposure lists, the CCP flag
                                ' and the CCP exposures.
                                XmlExport.WriteStartElement("CounterpartyRiskProfile")

                                ' The trading and clearing rates are always written, each with the
                                ' dot decimal separator.
                                XmlExport.WriteStartElement("TradingClearingMechanism")
                                XmlExport.WriteStartElement("TradedSecurities")
                                XmlExport.WriteElementString("RegulatedMarketRate", myFundRow("TradedSecuritiesRegulatedMarketRate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("OTCRate", myFundRow("TradedSecuritiesOTCRate").ToString.Replace(",", "."))
                                XmlExport.WriteEndElement() '' TradedSecurities
                                XmlExport.WriteStartElement("TradedDerivatives")
                                XmlExport.WriteElementString("RegulatedMarketRate", myFundRow("TradedDerivativesRegulatedMarketRate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("OTCRate", myFundRow("TradedDerivativesOTCRate").ToString.Replace(",", "."))
                                XmlExport.WriteEndElement() '' TradedDerivatives
                                XmlExport.WriteStartElement("ClearedDerivativesRate")
                                XmlExport.WriteElementString("CCPRate", myFundRow("ClearedDerivativesRateCCPRate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("BilateralClearingRate", myFundRow("ClearedDerivativesRateBilateralClearingRate").ToString.Replace(",", "."))
                                XmlExport.WriteEndElement() 'ClearedDerivativesRate
                                XmlExport.WriteStartElement("ClearedReposRate")
                                XmlExport.WriteElementString("CCPRate", myFundRow("ClearedReposRateCCPRate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("BilateralClearingRate", myFundRow("ClearedReposRateBilateralClearingRate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("TriPartyRepoClearingRate", myFundRow("ClearedReposRateTriPartyRepoClearingRate").ToString.Replace(",", "."))
                                XmlExport.WriteEndElement() 'ClearedReposRate
                                XmlExport.WriteEndElement() 'TradingClearingMechanism


                                XmlExport.WriteStartElement("AllCounterpartyCollateral")

                                ' The collateral amounts are written as stored values.
                                XmlExport.WriteElementString("AllCounterpartyCollateralCash", myFundRow("AllCounterpartyCollateralCash"))
                                XmlExport.WriteElementString("AllCounterpartyCollateralSecurities", myFundRow("AllCounterpartyCollateralSecurities"))
                                XmlExport.WriteElementString("AllCounterpartyOtherCollateralPosted", myFundRow("AllCounterpartyOtherCollateralPosted"))

                                XmlExport.WriteEndElement() 'AllCounterpartyCollateral

                                'FundToCounterpartyExposures
                                If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                    ' Rows are ordered by Ranking, so an unflagged row is seen
                                    ' before any flagged row ranked after it.
                                    Dim cmdString As String = "SELECT * FROM AIFCounterpartyExposures WHERE AIFCode=? AND CounterpartyExposuresCategory='F' ORDER BY Ranking"
                                    Dim DataSet18 As New DataTable
                                    Dim DataAdapter18 As OleDbDataAdapter
                                    Dim myCmd As OleDbCommand
                                    myCmd = New OleDbCommand(cmdString, objConn)
                                    myCmd.CommandType = CommandType.Text
                                    myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                    DataAdapter18 = New OleDbDataAdapter(myCmd)
                                    DataAdapter18.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    DataAdapter18.Fill(DataSet18)

                                    myCmd = Nothing

                                    If DataSet18.Rows.Count > 0 Then

                                        Dim myFundToCounterpExps As DataRow

                                        XmlExport.WriteStartElement("FundToCounterpartyExposures")

                                        ' lastTotalExposure starts at 0. The rank-1 guard below
                                        ' stops that starting value from rejecting the first
                                        ' flagged row.
                                        Dim lastTotalExposure As Double = 0
                                        Dim prevExists As Boolean = True

                                        ' A row with CounterpartyExposureFlag 1 is a named
                                        ' counterparty; any other value writes only the rank and
                                        ' "false". prevExists starts True and turns False after
                                        ' the first unflagged row. From rank 2 on, a flagged row
                                        ' is rejected if an unflagged row came before it or if its
                                        ' rate is higher than the previous flagged rate.
                                        For Each myFundToCounterpExps In DataSet18.Rows
                                            XmlExport.WriteStartElement("FundToCounterpartyExposure")

                                            XmlExport.WriteElementString("Ranking", myFundToCounterpExps("Ranking"))
                                            If myFundToCounterpExps("CounterpartyExposureFlag") = 1 Then
                                                If myFundToCounterpExps("Ranking") > 1 Then
                                                    ' For example, ranks 1 to 4 that are flagged at 40,
                                                    ' flagged at 25, unflagged, then flagged at 10 are
                                                    ' rejected at rank 4. prevExists is False after rank
                                                    ' 3, even though 10 is lower than 25.
                                                    If prevExists = False Or myFundToCounterpExps("CounterpartyTotalExposureRate") > lastTotalExposure Then
                                                        MsgBox("Fund To Counterparty Exposures for fund " & FundCode & " are not in the correct order.", MsgBoxStyle.Critical)
                                                        Throw New ApplicationException("ValidationErrorUser")
                                                    End If
                                                End If

                                                ' The flag, the counterparty identification and the
                                                ' rate are written only for real entries. The rate
                                                ' is also stored as the bar for the next row.
                                                XmlExport.WriteElementString("CounterpartyExposureFlag", "true")

                                                XmlExport.WriteStartElement("CounterpartyIdentification")
                                                ' EntityName is always written for a flagged row. It
                                                ' is empty when the column is null.
                                                XmlExport.WriteElementString("EntityName", myFundToCounterpExps("CounterpartyIdentificationEntityName").ToString.Trim)

                                                If IsDBNull(myFundToCounterpExps("EntityIdentificationBIC")) = False And myFundToCounterpExps("EntityIdentificationBIC").ToString.Trim.Length > 0 Then
                                                    XmlExport.WriteElementString("EntityIdentificationBIC", myFundToCounterpExps("EntityIdentificationBIC").ToString.Trim)
                                                End If

                                                If IsDBNull(myFundToCounterpExps("EntityIdentificationLEI")) = False And myFundToCounterpExps("EntityIdentificationLEI").ToString.Trim.Length > 0 Then
                                                    XmlExport.WriteElementString("EntityIdentificationLEI", myFundToCounterpExps("EntityIdentificationLEI").ToString.Trim)
                                                End If
                                                XmlExport.WriteEndElement() 'CounterpartyIdentification
                                                XmlExport.WriteElementString("CounterpartyTotalExposureRate", myFundToCounterpExps("CounterpartyTotalExposureRate").ToString.Replace(",", "."))
                                                lastTotalExposure = myFundToCounterpExps("CounterpartyTotalExposureRate")
                                            Else
                                                ' An unflagged row writes only its Ranking and the
                                                ' false flag. Its rate is neither written nor
                                                ' stored.
                                                XmlExport.WriteElementString("CounterpartyExposureFlag", "false")
                                                prevExists = False
                                            End If

                                            XmlExport.WriteEndElement() 'FundToCounterpartyExposure
                                        Next

                                        XmlExport.WriteEndElement() 'FundToCounterpartyExposures

                                    End If
                                End If

                                'CounterpartyToFundExposures
                                If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                    Dim cmdString As String = "SELECT * FROM AIFCounterpartyExposures WHERE AIFCode=? AND CounterpartyExposuresCategory='C' ORDER BY Ranking"
                                    Dim DataSet19 As New DataTable
                                    Dim DataAdapter19 As OleDbDataAdapter
                                    Dim myCmd As OleDbCommand
                                    myCmd = New OleDbCommand(cmdString, objConn)
                                    myCmd.CommandType = CommandType.Text
                                    myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                    DataAdapter19 = New OleDbDataAdapter(myCmd)
                                    DataAdapter19.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    DataAdapter19.Fill(DataSet19)

                                    myCmd = Nothing

                                    ' The row variable is declared before the If here, unlike the
                                    ' other blocks. It is used only inside the loop.
                                    Dim myCounterpToFundExps As DataRow

                                    If DataSet19.Rows.Count > 0 Then

                                        XmlExport.WriteStartElement("CounterpartyToFundExposures")
                                        Dim lastTotalExposure As Double = 0
                                        Dim prevExists As Boolean = True

                                        ' The counterparty-to-fund list uses the same rule as the
                                        ' fund-to-counterparty list above. The two lists are
                                        ' separated by CounterpartyExposuresCategory, 'F' or 'C',
                                        ' in the query.
                                        For Each myCounterpToFundExps In DataSet19.Rows
                                            XmlExport.WriteStartElement("CounterpartyToFundExposure")

                                            XmlExport.WriteElementString("Ranking", myCounterpToFundExps("Ranking"))
                                            If myCounterpToFundExps("CounterpartyExposureFlag") = 1 Then
                                                If myCounterpToFundExps("Ranking") > 1 Then
                                                    ' For example, flagged ranks 1 and 2 at 15 and 30
                                                    ' are rejected at rank 2, because 30 is greater than
                                                    ' 15.
                                                    If prevExists = False Or myCounterpToFundExps("CounterpartyTotalExposureRate") > lastTotalExposure Then
                                                        MsgBox("Counterparty To Fund Exposures for fund " & FundCode & " are not in the correct order.", MsgBoxStyle.Critical)
                                                        Throw New ApplicationException("ValidationErrorUser")
                                                    End If
                                                End If

                                                XmlExport.WriteElementString("CounterpartyExposureFlag", "true")

                                                XmlExport.WriteStartElement("CounterpartyIdentification")
                                                XmlExport.WriteElementString("EntityName", myCounterpToFundExps("CounterpartyIdentificationEntityName").ToString.Trim)

                                                If IsDBNull(myCounterpToFundExps("EntityIdentificationBIC")) = False And myCounterpToFundExps("EntityIdentificationBIC").ToString.Trim.Length > 0 Then
                                                    XmlExport.WriteElementString("EntityIdentificationBIC", myCounterpToFundExps("EntityIdentificationBIC").ToString.Trim)
                                                End If

                                                If IsDBNull(myCounterpToFundExps("EntityIdentificationLEI")) = False And myCounterpToFundExps("EntityIdentificationLEI").ToString.Trim.Length > 0 Then
                                                    XmlExport.WriteElementString("EntityIdentificationLEI", myCounterpToFundExps("EntityIdentificationLEI").ToString.Trim)
                                                End If

                                                XmlExport.WriteEndElement() 'CounterpartyIdentification
                                                XmlExport.WriteElementString("CounterpartyTotalExposureRate", myCounterpToFundExps("CounterpartyTotalExposureRate").ToString.Replace(",", "."))
                                                lastTotalExposure = myCounterpToFundExps("CounterpartyTotalExposureRate")
                                            Else
                                                XmlExport.WriteElementString("CounterpartyExposureFlag", "false")
                                                prevExists = False
                                            End If

                                            XmlExport.WriteEndElement() 'CounterpartyToFundExposure
                                        Next

                                        XmlExport.WriteEndElement() 'CounterpartyToFundExposures

                                    End If
                                End If

                                ' Only exactly 1 gives "true". Null or any other number gives
                                ' "false".
                                If myFundRow("ClearTransactionsThroughCCPFlag") = 1 Then
                                    XmlExport.WriteElementString("ClearTransactionsThroughCCPFlag", "true")
                                Else
                                    XmlExport.WriteElementString("ClearTransactionsThroughCCPFlag", "false")
                                End If

                                If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                    Dim cmdString As String = "SELECT * FROM AIFCCPExposures WHERE AIFCode=? ORDER BY Ranking"
                                    Dim DataSet20 As New DataTable
                                    Dim DataAdapter20 As OleDbDataAdapter
                                    Dim myCmd As OleDbCommand
                                    myCmd = New OleDbCommand(cmdString, objConn)
                                    myCmd.CommandType = CommandType.Text
                                    myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                    DataAdapter20 = New OleDbDataAdapter(myCmd)
                                    DataAdapter20.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    DataAdapter20.Fill(DataSet20)

                                    myCmd = Nothing

                                    If DataSet20.Rows.Count > 0 Then

                                        XmlExport.WriteStartElement("CCPExposures")
                                        Dim lastCCPValue As Double = 0
                                        Dim prevExists As Boolean = True
                                        Dim myCCPExps As DataRow
                                        ' CCP exposures use the same flag rule, with
                                        ' CCPExposureFlag marking a real entry. CCPExposureValue
                                        ' must not increase from one flagged row to the next.
                                        For Each myCCPExps In DataSet20.Rows
                                            XmlExport.WriteStartElement("CCPExposure")

                                            XmlExport.WriteElementString("Ranking", myCCPExps("Ranking"))
                                            ' CCPExposureFlag is tested against 1. Any other value
                                            ' writes "false" and turns prevExists off.
                                            If myCCPExps("CCPExposureFlag") = 1 Then
                                                If myCCPExps("Ranking") > 1 Then
                                                    ' For example, flagged CCP values of 200 and 200
                                                    ' pass, while 200 followed by 250 is rejected.
                                                    If prevExists = False Or myCCPExps("CCPExposureValue") > lastCCPValue Then
                                                        MsgBox("CCP Exposures for fund " & FundCode & " are not in the correct order.", MsgBoxStyle.Critical)
                                                        Throw New ApplicationException("ValidationErrorUser")
                                                    End If
                                                End If

                                                XmlExport.WriteElementString("CCPExposureFlag", "true")

                                                XmlExport.WriteStartElement("CCPIdentification")
                                                XmlExport.WriteElementString("EntityName", myCCPExps("CCPIdentificationEntityName").ToString.Trim)

                                                If IsDBNull(myCCPExps("EntityIdentificationBIC")) = False And myCCPExps("EntityIdentificationBIC").ToString.Trim.Length > 0 Then
                                                    XmlExport.WriteElementString("EntityIdentificationBIC", myCCPExps("EntityIdentificationBIC").ToString.Trim)
                                                End If

                                                If IsDBNull(myCCPExps("EntityIdentificationLEI")) = False And myCCPExps("EntityIdentificationLEI").ToString.Trim.Length > 0 Then
                                                    XmlExport.WriteElementString("EntityIdentificationLEI", myCCPExps("EntityIdentificationLEI").ToString.Trim)
                                                End If

                                                XmlExport.WriteEndElement() 'CCPIdentification
                                                ' CCPExposureValue is written raw, with no comma
                                                ' replacement, unlike the counterparty rates.
                                                XmlExport.WriteElementString("CCPExposureValue", myCCPExps("CCPExposureValue"))
                                                lastCCPValue = myCCPExps("CCPExposureValue")
                                            Else
                                                XmlExport.WriteElementString("CCPExposureFlag", "false")
                                                prevExists = False
                                            End If

                                            XmlExport.WriteEndElement() 'CCPExposure
                                        Next

                                        XmlExport.WriteEndElement() 'CCPExposures

                                    End If
                                End If

                                XmlExport.WriteEndElement() 'CounterpartyRiskProfile

                                ' LiquidityRiskProfile contains the portfolio, investor and
                                ' financing liquidity profiles, plus the investor redemption
                                ' terms, the arrangements and the investor groups.
                                XmlExport.WriteStartElement("LiquidityRiskProfile")

                                XmlExport.WriteStartElement("PortfolioLiquidityProfile")

                                ' All seven liquidity buckets and the unencumbered cash are always
                                ' written.
                                XmlExport.WriteElementString("PortfolioLiquidityInDays0to1Rate", myFundRow("PortfolioLiquidityInDays0to1Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("PortfolioLiquidityInDays2to7Rate", myFundRow("PortfolioLiquidityInDays2to7Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("PortfolioLiquidityInDays8to30Rate", myFundRow("PortfolioLiquidityInDays8to30Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("PortfolioLiquidityInDays31to90Rate", myFundRow("PortfolioLiquidityInDays31to90Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("PortfolioLiquidityInDays91to180Rate", myFundRow("PortfolioLiquidityInDays91to180Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("PortfolioLiquidityInDays181to365Rate", myFundRow("PortfolioLiquidityInDays181to365Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("PortfolioLiquidityInDays365MoreRate", myFundRow("PortfolioLiquidityInDays365MoreRate").ToString.Replace(",", "."))


                                ' UnencumberedCash is written raw. It is the only value in the
                                ' portfolio profile that gets no comma replacement.
                                XmlExport.WriteElementString("UnencumberedCash", myFundRow("UnencumberedCash"))

                                XmlExport.WriteEndElement() 'PortfolioLiquidityProfile

                                XmlExport.WriteStartElement("InvestorLiquidityProfile")

                                ' The investor liquidity buckets match the portfolio buckets one
                                ' to one. All seven are always written.
                                XmlExport.WriteElementString("InvestorLiquidityInDays0to1Rate", myFundRow("InvestorLiquidityInDays0to1Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("InvestorLiquidityInDays2to7Rate", myFundRow("InvestorLiquidityInDays2to7Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("InvestorLiquidityInDays8to30Rate", myFundRow("InvestorLiquidityInDays8to30Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("InvestorLiquidityInDays31to90Rate", myFundRow("InvestorLiquidityInDays31to90Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("InvestorLiquidityInDays91to180Rate", myFundRow("InvestorLiquidityInDays91to180Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("InvestorLiquidityInDays181to365Rate", myFundRow("InvestorLiquidityInDays181to365Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("InvestorLiquidityInDays365MoreRate", myFundRow("InvestorLiquidityInDays365MoreRate").ToString.Replace(",", "."))

                                XmlExport.WriteEndElement() 'InvestorLiquidityProfile

                                'InvestorRedemption
                                XmlExport.WriteStartElement("InvestorRedemption")

                                ' Like the other flags tested against 1, any value other than 1
                                ' writes "false".
                                If myFundRow("ProvideWithdrawalRightsFlag") = 1 Then
                                    XmlExport.WriteElementString("ProvideWithdrawalRightsFlag", "true")
                                Else
                                    XmlExport.WriteElementString("ProvideWithdrawalRightsFlag", "false")
                                End If

                                ' Notice and lock-up periods are written as stored values, with no
                                ' formatting.
                                XmlExport.WriteElementString("InvestorRedemptionFrequency", myFundRow("InvestorRedemptionFrequency").ToString.Trim)
                                XmlExport.WriteElementString("InvestorRedemptionNoticePeriod", myFundRow("InvestorRedemptionNoticePeriod"))
                                XmlExport.WriteElementString("InvestorRedemptionLockUpPeriod", myFundRow("InvestorRedemptionLockUpPeriod"))

                                XmlExport.WriteEndElement() 'InvestorRedemption

                                ' InvestorArrangement holds the illiquid-asset arrangement and the
                                ' preferential treatment flags.
                                XmlExport.WriteStartElement("InvestorArrangement")

                                XmlExport.WriteStartElement("InvestorIlliquidAssetArrangement")

                                XmlExport.WriteElementString("SidePocketRate", myFundRow("SidePocketRate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("GatesRate", myFundRow("GatesRate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("DealingSuspensionRate", myFundRow("DealingSuspensionRate").ToString.Replace(",", "."))

                                ' The other-arrangement pair is written only when a type is given.
                                ' The total arrangement rate below is always written.
                                If IsDBNull(myFundRow("OtherArrangementType")) = False And myFundRow("OtherArrangementType").ToString.Trim.Length > 0 Then

                                    XmlExport.WriteStartElement("OtherArrangement")

                                    XmlExport.WriteElementString("OtherArrangementType", myFundRow("OtherArrangementType").ToString.Trim)

                                    ' The arrangement rate is written together with the type, even
                                    ' when the rate column is blank.
                                    XmlExport.WriteElementString("OtherArrangementRate", myFundRow("OtherArrangementRate").ToString.Replace(",", "."))

                                    XmlExport.WriteEndElement() 'OtherArrangement

                                End If

                                XmlExport.WriteElementString("TotalArrangementRate", myFundRow("TotalArrangementRate").ToString.Replace(",", "."))

                                XmlExport.WriteEndElement() 'InvestorIlliquidAssetArrangement


                                ' The five preferential treatment flags below all use the equals-1
                                ' rule.
                                XmlExport.WriteStartElement("InvestorPreferentialTreatment")

                                If myFundRow("InvestorPreferentialTreatmentFlag") = 1 Then
                                    XmlExport.WriteElementString("InvestorPreferentialTreatmentFlag", "true")
                                Else
                                    XmlExport.WriteElementString("InvestorPreferentialTreatmentFlag", "false")
                                End If


                                If myFundRow("DisclosureTermsPreferentialTreatmentFlag") = 1 Then
                                    XmlExport.WriteElementString("DisclosureTermsPreferentialTreatmentFlag", "true")
                                Else
                                    XmlExport.WriteElementString("DisclosureTermsPreferentialTreatmentFlag", "false")
                                End If

                                If myFundRow("LiquidityTermsPreferentialTreatmentFlag") = 1 Then
                                    XmlExport.WriteElementString("LiquidityTermsPreferentialTreatmentFlag", "true")
                                Else
                                    XmlExport.WriteElementString("LiquidityTermsPreferentialTreatmentFlag", "false")
                                End If

                                If myFundRow("FeeTermsPreferentialTreatmentFlag") = 1 Then
                                    XmlExport.WriteElementString("FeeTermsPreferentialTreatmentFlag", "true")
                                Else
                                    XmlExport.WriteElementString("FeeTermsPreferentialTreatmentFlag", "false")
                                End If

                                If myFundRow("OtherTermsPreferentialTreatmentFlag") = 1 Then
                                    XmlExport.WriteElementString("OtherTermsPreferentialTreatmentFlag", "true")
                                Else
                                    XmlExport.WriteElementString("OtherTermsPreferentialTreatmentFlag", "false")
                                End If

                                XmlExport.WriteEndElement() 'InvestorPreferentialTreatment

                                XmlExport.WriteEndElement() 'InvestorArrangement

                                'InvestorGroups
                                If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                    Dim cmdString As String = "SELECT * FROM AIFInvestorGroups WHERE AIFCode=? ORDER BY AIFRecordNumber"
                                    Dim DataSet21 As New DataTable
                                    Dim DataAdapter21 As OleDbDataAdapter
                                    Dim myCmd As OleDbCommand
                                    myCmd = New OleDbCommand(cmdString, objConn)
                                    myCmd.CommandType = CommandType.Text
                                    myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                    DataAdapter21 = New OleDbDataAdapter(myCmd)
                                    DataAdapter21.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    DataAdapter21.Fill(DataSet21)

                                    myCmd = Nothing

                                    If DataSet21.Rows.Count > 0 Then

                                        XmlExport.WriteStartElement("InvestorGroups")

                                        Dim myInvGroup As DataRow
                                        ' These locals restart at 0 for each fund, because they
                                        ' are declared inside this block.
                                        Dim lastInvGRate As Double = 0
                                        Dim recCounter As Integer = 0


                                        ' Investor groups have no Ranking column and no empty
                                        ' marker. Order comes from AIFRecordNumber, so the order
                                        ' in which rows were entered is the order being checked.
                                        ' InvestorGroupRate must not increase from one row to the
                                        ' next. For example, 60, 30, 10 passes, but 30 then 60 is
                                        ' rejected.
                                        For Each myInvGroup In DataSet21.Rows

                                            XmlExport.WriteStartElement("InvestorGroup")
                                            ' The counter skips the check for the first row only,
                                            ' because lastInvGRate starts at 0 and would reject
                                            ' any positive first rate.
                                            recCounter = recCounter + 1

                                            If recCounter > 1 Then
                                                ' With rates 30 then 60, the second row is rejected.
                                                ' The first row is never compared.
                                                If myInvGroup("InvestorGroupRate") > lastInvGRate Then
                                                    MsgBox("Investor Groups for fund " & FundCode & " are not in the correct order.", MsgBoxStyle.Critical)
                                                    Throw New ApplicationException("ValidationErrorUser")
                                                End If
                                            End If

                                            XmlExport.WriteElementString("InvestorGroupType", myInvGroup("InvestorGroupType").ToString.Trim)
                                            XmlExport.WriteElementString("InvestorGroupRate", myInvGroup("InvestorGroupRate").ToString.Replace(",", "."))

                                            ' The rate is stored after writing, so the next row is
                                            ' compared with this one.
                                            lastInvGRate = myInvGroup("InvestorGroupRate")

                                            XmlExport.WriteEndElement() 'InvestorGroup
                                        Next

                                        XmlExport.WriteEndElement() 'InvestorGroups

                                    End If
                                End If

                                XmlExport.WriteStartElement("FinancingLiquidityProfile")

                                ' The total financing amount is always written, followed by all
                                ' seven maturity rates.
                                XmlExport.WriteElementString("TotalFinancingAmount", myFundRow("TotalFinancingAmount"))

                                XmlExport.WriteElementString("TotalFinancingInDays0to1Rate", myFundRow("TotalFinancingInDays0to1Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("TotalFinancingInDays2to7Rate", myFundRow("TotalFinancingInDays2to7Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("TotalFinancingInDays8to30Rate", myFundRow("TotalFinancingInDays8to30Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("TotalFinancingInDays31to90Rate", myFundRow("TotalFinancingInDays31to90Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("TotalFinancingInDays91to180Rate", myFundRow("TotalFinancingInDays91to180Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("TotalFinancingInDays181to365Rate", myFundRow("TotalFinancingInDays181to365Rate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("TotalFinancingInDays365MoreRate", myFundRow("TotalFinancingInDays365MoreRate").ToString.Replace(",", "."))

                                XmlExport.WriteEndElement() 'FinancingLiquidityProfile

                                XmlExport.WriteEndElement() 'LiquidityRiskProfile

                                ' OperationalRisk holds TotalOpenPositions and the historical risk
                                ' profile.
                                XmlExport.WriteStartElement("OperationalRisk")

                                ' The open-position count is written as stored.
                                XmlExport.WriteElementString("TotalOpenPositions", myFundRow("TotalOpenPositions"))

                                ' The historical profile has five monthly series: gross returns,
                                ' net returns, NAV change, subscriptions and redemptions. Each
                                ' series has twelve children.
                                XmlExport.WriteStartElement("HistoricalRiskProfile")

                                XmlExport.WriteStartElement("GrossInvestmentReturnsRate")
                                ' All twelve monthly gross, net and NAV-change rates are always
                                ' written. Each row must have every month filled, whatever the
                                ' reporting period.
                                XmlExport.WriteElementString("RateJanuary", myFundRow("GrossRateJanuary").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateFebruary", myFundRow("GrossRateFebruary").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateMarch", myFundRow("GrossRateMarch").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateApril", myFundRow("GrossRateApril").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateMay", myFundRow("GrossRateMay").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateJune", myFundRow("GrossRateJune").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateJuly", myFundRow("GrossRateJuly").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateAugust", myFundRow("GrossRateAugust").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateSeptember", myFundRow("GrossRateSeptember").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateOctober", myFundRow("GrossRateOctober").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateNovember", myFundRow("GrossRateNovember").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateDecember", myFundRow("GrossRateDecember").ToString.Replace(",", "."))
                                XmlExport.WriteEndElement() 'GrossInvestmentReturnsRate

                                ' Net returns use the same RateJanuary to RateDecember element
                                ' names as gross returns. Only the source columns differ.
                                XmlExport.WriteStartElement("NetInvestmentReturnsRate")
                                XmlExport.WriteElementString("RateJanuary", myFundRow("NetRateJanuary").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateFebruary", myFundRow("NetRateFebruary").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateMarch", myFundRow("NetRateMarch").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateApril", myFundRow("NetRateApril").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateMay", myFundRow("NetRateMay").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateJune", myFundRow("NetRateJune").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateJuly", myFundRow("NetRateJuly").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateAugust", myFundRow("NetRateAugust").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateSeptember", myFundRow("NetRateSeptember").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateOctober", myFundRow("NetRateOctober").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateNovember", myFundRow("NetRateNovember").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateDecember", myFundRow("NetRateDecember").ToString.Replace(",", "."))
                                XmlExport.WriteEndElement() 'NetInvestmentReturnsRate

                                XmlExport.WriteStartElement("NAVChangeRate")
                                XmlExport.WriteElementString("RateJanuary", myFundRow("NAVRateJanuary").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateFebruary", myFundRow("NAVRateFebruary").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateMarch", myFundRow("NAVRateMarch").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateApril", myFundRow("NAVRateApril").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateMay", myFundRow("NAVRateMay").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateJune", myFundRow("NAVRateJune").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateJuly", myFundRow("NAVRateJuly").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateAugust", myFundRow("NAVRateAugust").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateSeptember", myFundRow("NAVRateSeptember").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateOctober", myFundRow("NAVRateOctober").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateNovember", myFundRow("NAVRateNovember").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("RateDecember", myFundRow("NAVRateDecember").ToString.Replace(",", "."))

                                XmlExport.WriteEndElement() 'NAVChangeRate

                                XmlExport.WriteStartElement("Subscription")
                                ' Subscription and redemption quantities are written as stored,
                                ' with no decimal-separator replacement.
                                XmlExport.WriteElementString("QuantityJanuary", myFundRow("SUBJanuary"))
                                XmlExport.WriteElementString("QuantityFebruary", myFundRow("SUBFebruary"))
                                XmlExport.WriteElementString("QuantityMarch", myFundRow("SUBMarch"))
                                XmlExport.WriteElementString("QuantityApril", myFundRow("SUBApril"))
                                XmlExport.WriteElementString("QuantityMay", myFundRow("SUBMay"))
                                XmlExport.WriteElementString("QuantityJune", myFundRow("SUBJune"))
                                XmlExport.WriteElementString("QuantityJuly", myFundRow("SUBJuly"))
                                XmlExport.WriteElementString("QuantityAugust", myFundRow("SUBAugust"))
                                XmlExport.WriteElementString("QuantitySeptember", myFundRow("SUBSeptember"))
                                XmlExport.WriteElementString("QuantityOctober", myFundRow("SUBOctober"))
                                XmlExport.WriteElementString("QuantityNovember", myFundRow("SUBNovember"))
                                XmlExport.WriteElementString("QuantityDecember", myFundRow("SUBDecember"))
                                XmlExport.WriteEndElement() 'Subscription

                                XmlExport.WriteStartElement("Redemption")
                                ' Redemption quantities mirror the subscription layout and read
                                ' the RED columns.
                                XmlExport.WriteElementString("QuantityJanuary", myFundRow("REDJanuary"))
                                XmlExport.WriteElementString("QuantityFebruary", myFundRow("REDFebruary"))
                                XmlExport.WriteElementString("QuantityMarch", myFundRow("REDMarch"))
                                XmlExport.WriteElementString("QuantityApril", myFundRow("REDApril"))
                                XmlExport.WriteElementString("QuantityMay", myFundRow("REDMay"))
                                XmlExport.WriteElementString("QuantityJune", myFundRow("REDJune"))
                                XmlExport.WriteElementString("QuantityJuly", myFundRow("REDJuly"))
                                XmlExport.WriteElementString("QuantityAugust", myFundRow("REDAugust"))
                                XmlExport.WriteElementString("QuantitySeptember", myFundRow("REDSeptember"))
                                XmlExport.WriteElementString("QuantityOctober", myFundRow("REDOctober"))
                                XmlExport.WriteElementString("QuantityNovember", myFundRow("REDNovember"))
                                XmlExport.WriteElementString("QuantityDecember", myFundRow("REDDecember"))
                                XmlExport.WriteEndElement() 'Redemption

                                XmlExport.WriteEndElement() 'HistoricalRiskProfile

                                XmlExport.WriteEndElement() 'OperationalRisk

                                XmlExport.WriteStartElement("StressTests")
                                ' The stress test texts are written trimmed even when they are
                                ' empty.
                                XmlExport.WriteElementString("StressTestsResultArticle15", myFundRow("StressTestsResultArticle15").ToString.Trim)
                                XmlExport.WriteElementString("StressTestsResultArticle16", myFundRow("StressTestsResultArticle16").ToString.Trim)
                                XmlExport.WriteEndElement() 'StressTests


                                XmlExport.WriteEndElement() 'RiskProfile

                                ' AIFLeverageInfo is the last part of the individual block and
                                ' comes after RiskProfile.
                                XmlExport.WriteStartElement("AIFLeverageInfo")

                                'AIFLeverageArticle24-2
                                XmlExport.WriteStartElement("AIFLeverageArticle24-2")

                                ' An element name may contain a hyphen, so
                                ' "AIFLeverageArticle24-2" is a valid XML name as written.
                                If myFundRow("AllCounterpartyCollateralRehypothecationFlag") = 1 Then
                                    XmlExport.WriteElementString("AllCounterpartyCollateralRehypothecationFlag", "true")
                                Else
                                    XmlExport.WriteElementString("AllCounterpartyCollateralRehypothecationFlag", "false")
                                End If

                                XmlExport.WriteElementString("AllCounterpartyCollateralRehypothecatedRate", myFundRow("AllCounterpartyCollateralRehypothecatedRate").ToString.Replace(",", "."))

                                XmlExport.WriteStartElement("SecuritiesCashBorrowing")

                                ' The borrowing amounts are written as stored values.
                                XmlExport.WriteElementString("UnsecuredBorrowingAmount", myFundRow("UnsecuredBorrowingAmount"))
                                XmlExport.WriteElementString("SecuredBorrowingPrimeBrokerageAmount", myFundRow("SecuredBorrowingPrimeBrokerageAmount"))
                                XmlExport.WriteElementString("SecuredBorrowingReverseRepoAmount", myFundRow("SecuredBorrowingReverseRepoAmount"))
                                XmlExport.WriteElementString("SecuredBorrowingOtherAmount", myFundRow("SecuredBorrowingOtherAmount"))

                                XmlExport.WriteEndElement() 'SecuritiesCashBorrowing

                                XmlExport.WriteStartElement("FinancialInstrumentBorrowing")

                                ' Both derivative borrowing values are written raw, with no comma
                                ' replacement.
                                XmlExport.WriteElementString("ExchangedTradedDerivativesExposureValue", myFundRow("ExchangedTradedDerivativesExposureValue"))
                                XmlExport.WriteElementString("OTCDerivativesAmount", myFundRow("OTCDerivativesAmount"))

                                XmlExport.WriteEndElement() 'FinancialInstrumentBorrowing

                                XmlExport.WriteElementString("ShortPositionBorrowedSecuritiesValue", myFundRow("ShortPositionBorrowedSecuritiesValue"))

                                'ControlledStructures
                                If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                    Dim cmdString As String = "SELECT * FROM AIFControlledStructures WHERE AIFCode=? ORDER BY AIFRecordNumber"
                                    Dim DataSet22 As New DataTable
                                    Dim DataAdapter22 As OleDbDataAdapter
                                    Dim myCmd As OleDbCommand
                                    myCmd = New OleDbCommand(cmdString, objConn)
                                    myCmd.CommandType = CommandType.Text
                                    myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                    DataAdapter22 = New OleDbDataAdapter(myCmd)
                                    DataAdapter22.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    DataAdapter22.Fill(DataSet22)

                                    myCmd = Nothing

                                    If DataSet22.Rows.Count > 0 Then

                                        XmlExport.WriteStartElement("ControlledStructures")
                                        Dim lastCSValue As Double = 0
                                        Dim recCounter As Integer = 0
                                        Dim myCS As DataRow
                                        ' Controlled structures use the same counter-based rule as
                                        ' investor groups. ControlledStructureExposureValue must
                                        ' not increase in AIFRecordNumber order.
                                        For Each myCS In DataSet22.Rows
                                            XmlExport.WriteStartElement("ControlledStructure")

                                            recCounter = recCounter + 1
                                            If recCounter > 1 Then
                                                ' For example, exposure values of 1000, 800 and 900
                                                ' are rejected at the third structure.
                                                If myCS("ControlledStructureExposureValue") > lastCSValue Then
                                                    MsgBox("Controlled Structures for fund " & FundCode & " are not in the correct order.", MsgBoxStyle.Critical)
                                                    Throw New ApplicationException("ValidationErrorUser")
                                                End If
                                            End If

                                            XmlExport.WriteStartElement("ControlledStructureIdentification")
                                            XmlExport.WriteElementString("EntityName", myCS("ControlledStructureEntityName").ToString.Trim)

                                            If IsDBNull(myCS("EntityIdentificationBIC")) = False And myCS("EntityIdentificationBIC").ToString.Trim.Length > 0 Then
                                                XmlExport.WriteElementString("EntityIdentificationBIC", myCS("EntityIdentificationBIC").ToString.Trim)
                                            End If
                                            If IsDBNull(myCS("EntityIdentificationLEI")) = False And myCS("EntityIdentificationLEI").ToString.Trim.Length > 0 Then
                                                XmlExport.WriteElementString("EntityIdentificationLEI", myCS("EntityIdentificationLEI").ToString.Trim)
                                            End If

                                            XmlExport.WriteEndElement() 'ControlledStructureIdentification

                                            ' The exposure value is stored after writing so it can
                                            ' serve as the bar for the next structure.
                                            XmlExport.WriteElementString("ControlledStructureExposureValue", myCS("ControlledStructureExposureValue"))
                                            lastCSValue = myCS("ControlledStructureExposureValue")

                                            XmlExport.WriteEndElement() 'ControlledStructure
                                        Next
                                        XmlExport.WriteEndElement() 'ControlledStructures
                                    End If
                                End If

                                ' LeverageAIF follows ControlledStructures and is the last child
                                ' of AIFLeverageArticle24-2.
                                XmlExport.WriteStartElement("LeverageAIF")

                                ' Both leverage rates are always written and use the dot decimal
                                ' separator.
                                XmlExport.WriteElementString("GrossMethodRate", myFundRow("GrossMethodRate").ToString.Replace(",", "."))
                                XmlExport.WriteElementString("CommitmentMethodRate", myFundRow("CommitmentMethodRate").ToString.Replace(",", "."))

                                XmlExport.WriteEndElement() 'LeverageAIF

                                XmlExport.WriteEndElement() 'AIFLeverageArticle24-2

                                'AIFLeverageArticle24-4
                                If myFundRow("AIFcode").ToString.Trim.Length > 0 Then
                                    ' Borrowing sources are ordered by Ranking, so the flag rule
                                    ' sees the ranks in sequence.
                                    Dim cmdString As String = "SELECT * FROM AIFBorrowingSource WHERE AIFCode=? ORDER BY Ranking"
                                    Dim DataSet23 As New DataTable
                                    Dim DataAdapter23 As OleDbDataAdapter
                                    Dim myCmd As OleDbCommand
                                    myCmd = New OleDbCommand(cmdString, objConn)
                                    myCmd.CommandType = CommandType.Text
                                    myCmd.Parameters.AddWithValue("@AIFCode", myFundRow("AIFcode"))

                                    DataAdapter23 = New OleDbDataAdapter(myCmd)
                                    DataAdapter23.MissingSchemaAction = MissingSchemaAction.AddWithKey
                                    DataAdapter23.Fill(DataSet23)

                                    myCmd = Nothing

                                    If DataSet23.Rows.Count > 0 Then

                                        XmlExport.WriteStartElement("AIFLeverageArticle24-4")
                                        Dim lastLAmount As Double = 0
                                        Dim prevExists As Boolean = True
                                        Dim myBorrowingSource As DataRow
                                        ' Borrowing sources use the same flag rule, with
                                        ' BorrowingSourceFlag marking a real entry. LeverageAmount
                                        ' must not increase. The AIFLeverageArticle24-4 element is
                                        ' written only when the fund has at least one
                                        ' borrowing-source row.
                                        For Each myBorrowingSource In DataSet23.Rows
                                            XmlExport.WriteStartElement("BorrowingSource")

                                            XmlExport.WriteElementString("Ranking", myBorrowingSource("Ranking"))

                                            If myBorrowingSource("BorrowingSourceFlag") = 1 Then
                                                If myBorrowingSource("Ranking") > 1 Then
                                                    ' For example, flagged ranks 1 and 2 with 500 and
                                                    ' 600 are rejected at rank 2. Flagged 500, then an
                                                    ' unflagged row, then flagged 100 are rejected at
                                                    ' rank 3.
                                                    If prevExists = False Or myBorrowingSource("LeverageAmount") > lastLAmount Then
                                                        MsgBox("Borrowing Sources for fund " & FundCode & " are not in the correct order.", MsgBoxStyle.Critical)
                                                        Throw New ApplicationException("ValidationErrorUser")
                                                    End If
                                                End If

                                                XmlExport.WriteElementString("BorrowingSourceFlag", "true")

                                                XmlExport.WriteStartElement("SourceIdentification")
                                                XmlExport.WriteElementString("EntityName", myBorrowingSource("BorrowingSourceEntityName").ToString.Trim)

                                                If IsDBNull(myBorrowingSource("EntityIdentificationBIC")) = False And myBorrowingSource("EntityIdentificationBIC").ToString.Trim.Length > 0 Then
                                                    XmlExport.WriteElementString("EntityIdentificationBIC", myBorrowingSource("EntityIdentificationBIC").ToString.Trim)
                                                End If

                                                If IsDBNull(myBorrowingSource("EntityIdentificationLEI")) = False And myBorrowingSource("EntityIdentificationLEI").ToString.Trim.Length > 0 Then
                                                    XmlExport.WriteElementString("EntityIdentificationLEI", myBorrowingSource("EntityIdentificationLEI").ToString.Trim)
                                                End If

                                                XmlExport.WriteEndElement() 'SourceIdentification

                                                ' The leverage amount is stored only for flagged
                                                ' rows. Unflagged rows turn prevExists off instead.
                                                XmlExport.WriteElementString("LeverageAmount", myBorrowingSource("LeverageAmount"))
                                                lastLAmount = myBorrowingSource("LeverageAmount")
                                            Else
                                                XmlExport.WriteElementString("BorrowingSourceFlag", "false")
                                                prevExists = False
                                            End If

                                            XmlExport.WriteEndElement() 'BorrowingSource
                                        Next
                                        XmlExport.WriteEndElement() 'AIFLeverageArticle24-4
                                    End If
                                End If

                                ' AIFLeverageInfo closes first, then AIFIndividualInfo, matching
                                ' the order in which they were opened.
                                XmlExport.WriteEndElement() 'AIFLeverageInfo

                                XmlExport.WriteEndElement() 'AIFIndividualInfo

                            End If ' individual

                            ' These two closes run for every fund, whatever NoUsers is, so each
                            ' AIFRecordInfo is always closed.
                            XmlExport.WriteEndElement() 'AIFCompleteDescription
                            XmlExport.WriteEndElement() 'AIFRecordInfo
                        Next
                    End If

                Else
                    ' This branch is reached only when the manager code matches no row.
                    MsgBox("No data found in database.", MsgBoxStyle.Critical)
                    ' Exit Sub leaves the method at once. The file-number update, the success
                    ' message and the form close below are not reached.
                    Exit Sub
                End If

                ' This closes the root element. Every Start and End call above must stay paired,
                ' or the writer produces wrong nesting without any error.
                XmlExport.WriteEndElement() 'AIFMReportingInfo

                ' Flush and Close must come before the database update and the success message.
                ' Otherwise the file on disk could still be missing its closing tags when the user
                ' is told it is done.
                XmlExport.Flush() ' Write to the file
                ' Closing the writer also closes the FileStream it wraps, so the next close has
                ' nothing left to release.
                XmlExport.Close()
                FilStream.Close()

                Dim sSql1 As String
                ' The file number is saved only after the writer and the stream are closed. A run
                ' that fails earlier therefore never records a number in AIFMLastFileNo.
                sSql1 = "UPDATE AIFM SET [AIFMLastFileNo]=" & ExportFileNumber & ";"
                ' ExecuteNonQuery returns the number of affected rows, which is not used here. If
                ' this update throws, the inner Catch deletes the file even though it was fully
                ' written. The number is not stepped back in that case, because the error is not a
                ' validation stop.
                Dim Command1 As OleDbCommand = New OleDbCommand(sSql1, objConn)
                Command1.ExecuteNonQuery()

                ' The message gives only the file name, not the ExportFiles folder it was written
                ' to.
                MsgBox("Succesfully created file " & ExportFilename & ".", MsgBoxStyle.Information)

                ' The form closes only after a successful export. On failure it stays open so the
                ' user can correct the data and try again.
                Me.Close()

            Catch ex As Exception
                ' Validation failures have already shown their own message box, so only other
                ' exceptions are shown here as full text. On a validation failure the counter goes
                ' back to the number it had before this run, so the next attempt reuses the same
                ' file number.
                If ex.Message = "ValidationErrorUser" Then ' when error is NOT system error, but we put Throw New ApplicationException
                    ExportFileNumber = ExportFileNumber - 1
                Else
                    ' ex.ToString includes the exception type, the message and the stack trace. On
                    ' this path the incremented file number is kept.
                    MsgBox(ex.ToString) ' this is the system error
                End If

                ' The stream is closed before the delete because Windows will not delete a file
                ' that is still open. Without this step the half-written file would stay in
                ' ExportFiles.
                Try
                    ' FilStream is always assigned here, because the inner Try starts only after
                    ' the stream was created. Closing it a second time causes no error.
                    FilStream.Close()
                Catch exp As Exception

                End Try

                ' The partial file is deleted so that no incomplete report sits beside finished
                ' ones under a valid-looking name. Errors from the close and the delete are
                ' ignored, so cleanup never hides the first error.
                Try
                    ' OnlyErrorDialogs shows no progress window, and DeletePermanently skips the
                    ' Recycle Bin. The file name is the one built at the start of this run.
                    My.Computer.FileSystem.DeleteFile(ApplicationDirectory & "\ExportFiles\" & ExportFilename, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                Catch exp As Exception

                End Try

            End Try

        Catch e As Exception
            ' This is reached for errors outside the inner Try, such as a file that cannot be
            ' created or opened. Nothing has been written to the file at that point.
            MsgBox(e.ToString)
        End Try

    End Sub

#End Region


End Class
