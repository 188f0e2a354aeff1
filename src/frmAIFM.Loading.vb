' Fills the AIFM form from the first row of the AIFM table. On load, LoadData opens the database
' and reads every column with SELECT *. It copies the scalar fields into text boxes, combo boxes,
' date pickers and radio-button pairs, then turns the five numbered market and instrument column
' groups into five ranked rows each in GridMarkets and GridInstruments. ReloadInstruments repeats
' only the instrument step after clearing that grid, so the instrument list can be rebuilt without
' touching the other controls. Both methods query through the shared objConn, and only LoadData
' calls OpenDatabase; errors end up in a message box instead of being raised.
Imports System.Data.OleDb

Partial Public Class frmAIFM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields the loading code writes into; WithEvents lets Handles clauses attach to their
    ''' events.
    ''' </summary>
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each radio pair mirrors one flag column in LoadData: 11/12 the no-reporting flag, 9/10 the
    ''' EEA flag, 3/4 the last-reporting flag and 1/2 the extended flag, with the first button of
    ''' each pair standing for 0.
    ''' </summary>
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' DtPicker1 holds the reporting period start date and DtPicker3 the end date.
    ''' </summary>
    Friend WithEvents DtPicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtPicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents txtBIC As System.Windows.Forms.TextBox
    Friend WithEvents txtLEI As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Rebuilds GridInstruments from the AIFM table by clearing it, reading the first row and
    ''' adding five rows ranked 1 to 5, one per numbered sub-asset-type and value column pair.
    ''' </summary>
    Private Sub ReloadInstruments()
        Try

            ' Clearing first leaves exactly five rows after a successful reload; without it each
            ' call would append another five after the existing ones.
            GridInstruments.Rows.Clear()

            Dim dt As New DataTable
            Dim da As OleDbDataAdapter
            Dim cmd As OleDbCommand

            ' SELECT * brings back all columns, so each column name used below must exist in the
            ' table, or the row indexer throws and the catch reports it.
            cmd = New OleDbCommand("SELECT * FROM AIFM", objConn)
            cmd.CommandType = CommandType.Text

            da = New OleDbDataAdapter(cmd)
            ' AddWithKey also pulls primary key information into dt's schema; the table is only
            ' read here.
            da.MissingSchemaAction = System.Data.MissingSchemaAction.AddWithKey

            da.Fill(dt)

            cmd = Nothing

            ' With an empty table the grid stays empty after the clear, with no blank ranked rows.
            If dt.Rows.Count > 0 Then

                Dim row As DataRow

                ' The Exit For at the end of the body means only the first row returned is used,
                ' and the query has no ORDER BY to decide which row that is.
                For Each row In dt.Rows


                    ' iRow is re-read from RowCount before each insert, so each new row is placed
                    ' at the current end of the grid.
                    Dim iRow As Integer = 0
                    iRow = GridInstruments.RowCount()
                    GridInstruments.Rows.Insert(iRow)
                    ' The ranking is set even for an empty slot, so all five ranks appear; type
                    ' and value stay blank when the type is null or only whitespace.
                    GridInstruments.Rows(iRow).Cells("InstRanking").Value = 1
                    ' IsDBNull guards against a database null and the trimmed-length test skips
                    ' blank strings; the value is copied only when a type is present, so a value
                    ' stored without a type is not shown.
                    If Not IsDBNull(row("AIFMPrincipalInstrumentsSubAssetType1")) Then
                        If row("AIFMPrincipalInstrumentsSubAssetType1").ToString.Trim.Length > 0 Then
                            GridInstruments.Rows(iRow).Cells("InstType").Value = row("AIFMPrincipalInstrumentsSubAssetType1").ToString.Trim
                            ' The value goes into the cell as the raw database object,
                            ' unformatted, unlike the AUM text boxes in LoadData.
                            GridInstruments.Rows(iRow).Cells("InstValue").Value = row("AIFMPrincipalInstrumentsAggregatedValueAmount1")
                        End If
                    End If
                    ' EDIT and DELETE are written as the cell texts of each row, on empty slots as
                    ' well as filled ones.
                    GridInstruments.Rows(iRow).Cells("InstEdit").Value = "EDIT"
                    GridInstruments.Rows(iRow).Cells("InstDelete").Value = "DELETE"

                    ' Ranks 2 to 5 repeat the same steps with the matching numbered columns, so a
                    ' change to one block has to be made in all five and in the copy inside
                    ' LoadData.
                    iRow = GridInstruments.RowCount()
                    GridInstruments.Rows.Insert(iRow)
                    GridInstruments.Rows(iRow).Cells("InstRanking").Value = 2
                    If Not IsDBNull(row("AIFMPrincipalInstrumentsSubAssetType2")) Then
                        If row("AIFMPrincipalInstrumentsSubAssetType2").ToString.Trim.Length > 0 Then
                            GridInstruments.Rows(iRow).Cells("InstType").Value = row("AIFMPrincipalInstrumentsSubAssetType2").ToString.Trim
                            GridInstruments.Rows(iRow).Cells("InstValue").Value = row("AIFMPrincipalInstrumentsAggregatedValueAmount2")
                        End If
                    End If
                    GridInstruments.Rows(iRow).Cells("InstEdit").Value = "EDIT"
                    GridInstruments.Rows(iRow).Cells("InstDelete").Value = "DELETE"

                    iRow = GridInstruments.RowCount()
                    GridInstruments.Rows.Insert(iRow)
                    GridInstruments.Rows(iRow).Cells("InstRanking").Value = 3
                    If Not IsDBNull(row("AIFMPrincipalInstrumentsSubAssetType3")) Then
                        If row("AIFMPrincipalInstrumentsSubAssetType3").ToString.Trim.Length > 0 Then
                            GridInstruments.Rows(iRow).Cells("InstType").Value = row("AIFMPrincipalInstrumentsSubAssetType3").ToString.Trim
                            GridInstruments.Rows(iRow).Cells("InstValue").Value = row("AIFMPrincipalInstrumentsAggregatedValueAmount3")
                        End If
                    End If
                    GridInstruments.Rows(iRow).Cells("InstEdit").Value = "EDIT"
                    GridInstruments.Rows(iRow).Cells("InstDelete").Value = "DELETE"

                    iRow = GridInstruments.RowCount()
                    GridInstruments.Rows.Insert(iRow)
                    GridInstruments.Rows(iRow).Cells("InstRanking").Value = 4
                    If Not IsDBNull(row("AIFMPrincipalInstrumentsSubAssetType4")) Then
                        If row("AIFMPrincipalInstrumentsSubAssetType4").ToString.Trim.Length > 0 Then
                            GridInstruments.Rows(iRow).Cells("InstType").Value = row("AIFMPrincipalInstrumentsSubAssetType4").ToString.Trim
                            GridInstruments.Rows(iRow).Cells("InstValue").Value = row("AIFMPrincipalInstrumentsAggregatedValueAmount4")
                        End If
                    End If
                    GridInstruments.Rows(iRow).Cells("InstEdit").Value = "EDIT"
                    GridInstruments.Rows(iRow).Cells("InstDelete").Value = "DELETE"

                    iRow = GridInstruments.RowCount()
                    GridInstruments.Rows.Insert(iRow)
                    GridInstruments.Rows(iRow).Cells("InstRanking").Value = 5
                    If Not IsDBNull(row("AIFMPrincipalInstrumentsSubAssetType5")) Then
                        If row("AIFMPrincipalInstrumentsSubAssetType5").ToString.Trim.Length > 0 Then
                            GridInstruments.Rows(iRow).Cells("InstType").Value = row("AIFMPrincipalInstrumentsSubAssetType5").ToString.Trim
                            GridInstruments.Rows(iRow).Cells("InstValue").Value = row("AIFMPrincipalInstrumentsAggregatedValueAmount5")
                        End If
                    End If
                    GridInstruments.Rows(iRow).Cells("InstEdit").Value = "EDIT"
                    GridInstruments.Rows(iRow).Cells("InstDelete").Value = "DELETE"

                    Exit For
                Next

            End If

        Catch ex As Exception
            ' Any failure ends the rebuild with the rows added so far left in the grid and only
            ' the message text shown.
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the database, copies the first AIFM row into every control on the form, then calls
    ''' ReloadAssumptions and ReloadFunds.
    ''' </summary>
    Private Sub LoadData()
        Try

            ' OpenDatabase is called before objConn is used by the query below, on every call to
            ' LoadData.
            OpenDatabase()

            Dim dt As New DataTable
            Dim da As OleDbDataAdapter
            Dim cmd As OleDbCommand

            cmd = New OleDbCommand("SELECT * FROM AIFM", objConn)
            cmd.CommandType = CommandType.Text

            da = New OleDbDataAdapter(cmd)
            da.MissingSchemaAction = System.Data.MissingSchemaAction.AddWithKey

            da.Fill(dt)

            cmd = Nothing

            ' With no rows, the controls keep their current values and both grids stay as they
            ' are, but the two reload calls after this block still run.
            If dt.Rows.Count > 0 Then

                Dim row As DataRow

                For Each row In dt.Rows

                    ' The last file number, the AIFM code and later the reporting code are also
                    ' stored in form-level variables, so they outlive this method.
                    ExportFileNumber = row("AIFMLastFileNo")

                    ' ToString.Trim turns a database null into an empty string, which is why these
                    ' text fields need no IsDBNull check, while fields assigned as raw objects
                    ' below do.
                    txtCode.Text = row("AIFMcode").ToString.Trim
                    AIFMcode = row("AIFMcode").ToString.Trim

                    txtLEI.Text = row("AIFMIdentifierLEI").ToString.Trim
                    txtBIC.Text = row("AIFMIdentifierBIC").ToString.Trim
                    TextBox6.Text = row("OldAIFMIdentifierNCACode").ToString.Trim
                    TextBox47.Text = row("OldAIFMIdentifierNCACountryCode").ToString.Trim
                    txtName.Text = row("AIFMName").ToString.Trim

                    ' A DateTimePicker cannot hold an empty value, so a null date leaves the
                    ' picker at whatever it showed before.
                    If Not IsDBNull(row("ReportingPeriodStartDate")) Then
                        DtPicker1.Value = row("ReportingPeriodStartDate")
                    End If
                    If Not IsDBNull(row("ReportingPeriodEndDate")) Then
                        DtPicker3.Value = row("ReportingPeriodEndDate")
                    End If
                    If Not IsDBNull(row("ReportingPeriodYear")) Then
                        ' The year is assigned as the raw stored value and converted implicitly to
                        ' the combo box text.
                        ComboBox2.Text = row("ReportingPeriodYear")
                    End If
                    ComboBox1.Text = row("ReportingPeriodType").ToString.Trim

                    ComboBox4.Text = row("AIFMReportingObligationChangeFrequencyCode").ToString.Trim
                    If Not IsDBNull(row("AIFMReportingObligationChangeContentsCode")) Then
                        ComboBox5.Text = row("AIFMReportingObligationChangeContentsCode")
                    End If
                    ComboBox3.Text = row("AIFMReportingObligationChangeQuarter").ToString.Trim

                    ComboBox16.Text = row("AIFMFilingType").ToString.Trim
                    If Not IsDBNull(row("AIFMContentType")) Then
                        ComboBox8.Text = row("AIFMContentType")
                    End If
                    ' Flag columns map to radio pairs: 0 checks the first button, any other value
                    ' the second, and null falls back to a default, here RadioButton3, the same as
                    ' 0.
                    If Not IsDBNull(row("AIFMLastReportingFlag")) Then
                        If row("AIFMLastReportingFlag") = 0 Then
                            RadioButton3.Checked = True
                        Else
                            RadioButton4.Checked = True
                        End If
                    Else
                        RadioButton3.Checked = True
                    End If

                    ' When the column is null neither AIFMReportingCode nor ComboBox6 is touched,
                    ' so both keep whatever they held before.
                    If Not IsDBNull(row("AIFMReportingCode")) Then
                        AIFMReportingCode = row("AIFMReportingCode")
                        ComboBox6.Text = row("AIFMReportingCode")
                    End If

                    TextBox1.Text = row("AIFMJurisdiction").ToString.Trim

                    ' Unlike the other flags, a null EEA flag checks RadioButton10, the button
                    ' used for non-zero values, not the one for 0.
                    If Not IsDBNull(row("AIFMEEAFlag")) Then
                        If row("AIFMEEAFlag") = 0 Then
                            RadioButton9.Checked = True
                        Else
                            RadioButton10.Checked = True
                        End If
                    Else
                        RadioButton10.Checked = True
                    End If

                    If Not IsDBNull(row("AIFMNoReportingFlag")) Then
                        If row("AIFMNoReportingFlag") = 0 Then
                            RadioButton11.Checked = True
                        Else
                            RadioButton12.Checked = True
                        End If
                    Else
                        RadioButton11.Checked = True
                    End If

                    ' A null AIFMExtended is treated like 0 and checks RadioButton1.
                    If Not IsDBNull(row("AIFMExtended")) Then
                        If row("AIFMExtended") = 0 Then
                            RadioButton1.Checked = True
                        Else
                            RadioButton2.Checked = True
                        End If
                    Else
                        RadioButton1.Checked = True
                    End If

                    If Not IsDBNull(row("AUMAmountInEuro")) Then
                        ' The format groups thousands and drops decimals, so 1234567.8 shows as
                        ' 1,234,568; the text box then holds display text, not the stored number.
                        TextBox4.Text = Format(row("AUMAmountInEuro"), "#,###,###,##0")
                    End If
                    If Not IsDBNull(row("AIFMBaseCurrencyDescriptionAUMAmountInBaseCurrency")) Then
                        TextBox41.Text = Format(row("AIFMBaseCurrencyDescriptionAUMAmountInBaseCurrency"), "#,###,###,##0")
                    End If

                    TextBox40.Text = row("AIFMBaseCurrencyDescriptionBaseCurrency").ToString.Trim

                    ' The FX fields are filled only for a non-empty base currency other than EUR,
                    ' compared case-insensitively after trimming; for EUR or a blank currency,
                    ' TextBox42, ComboBox7 and TextBox43 keep their previous contents.
                    If TextBox40.Text.Trim.Length > 0 Then
                        If TextBox40.Text.ToUpper.Trim <> "EUR" Then
                            If Not IsDBNull(row("AIFMBaseCurrencyDescriptionFXEURRate")) Then
                                TextBox42.Text = row("AIFMBaseCurrencyDescriptionFXEURRate")
                            End If
                            ComboBox7.Text = row("AIFMBaseCurrencyDescriptionFXEURReferenceRateType").ToString.Trim
                            ' The free-text description is loaded only when the trimmed rate type
                            ' is exactly OTH; the comparison is case-sensitive, so oth would not
                            ' match.
                            If row("AIFMBaseCurrencyDescriptionFXEURReferenceRateType").ToString.Trim = "OTH" Then
                                TextBox43.Text = row("AIFMBaseCurrencyDescriptionFXEUROtherReferenceRateDescription").ToString.Trim
                            End If
                        End If
                    End If


                    ' Markets expand the same way as instruments, with five numbered column groups
                    ' becoming rows ranked 1 to 5. Unlike ReloadInstruments, neither grid is
                    ' cleared here, so rows are appended after any that already exist.
                    Dim iRow As Integer = 0
                    iRow = GridMarkets.RowCount()
                    GridMarkets.Rows.Insert(iRow)
                    GridMarkets.Rows(iRow).Cells("MkRanking").Value = 1
                    If Not IsDBNull(row("AIFMFivePrincipalMarketMarketCodeType1")) Then
                        If row("AIFMFivePrincipalMarketMarketCodeType1").ToString.Trim.Length > 0 Then
                            GridMarkets.Rows(iRow).Cells("MkType").Value = row("AIFMFivePrincipalMarketMarketCodeType1").ToString.Trim
                            ' The market code is copied only for type MIC; for any other type
                            ' MkCode stays blank while type and value are still shown.
                            If row("AIFMFivePrincipalMarketMarketCodeType1").ToString.Trim = "MIC" Then
                                GridMarkets.Rows(iRow).Cells("MkCode").Value = row("AIFMFivePrincipalMarketMarketCode1").ToString.Trim
                            End If
                            GridMarkets.Rows(iRow).Cells("MkValue").Value = row("AIFMFivePrincipalMarketAggregatedValueAmount1")
                        End If
                    End If
                    GridMarkets.Rows(iRow).Cells("MkEdit").Value = "EDIT"
                    GridMarkets.Rows(iRow).Cells("MkDelete").Value = "DELETE"

                    iRow = GridMarkets.RowCount()
                    GridMarkets.Rows.Insert(iRow)
                    GridMarkets.Rows(iRow).Cells("MkRanking").Value = 2
                    If Not IsDBNull(row("AIFMFivePrincipalMarketMarketCodeType2")) Then
                        If row("AIFMFivePrincipalMarketMarketCodeType2").ToString.Trim.Length > 0 Then
                            GridMarkets.Rows(iRow).Cells("MkType").Value = row("AIFMFivePrincipalMarketMarketCodeType2").ToString.Trim
                            If row("AIFMFivePrincipalMarketMarketCodeType2").ToString.Trim = "MIC" Then
                                GridMarkets.Rows(iRow).Cells("MkCode").Value = row("AIFMFivePrincipalMarketMarketCode2").ToString.Trim
                            End If
                            GridMarkets.Rows(iRow).Cells("MkValue").Value = row("AIFMFivePrincipalMarketAggregatedValueAmount2")
                        End If
                    End If
                    GridMarkets.Rows(iRow).Cells("MkEdit").Value = "EDIT"
                    GridMarkets.Rows(iRow).Cells("MkDelete").Value = "DELETE"

                    iRow = GridMarkets.RowCount()
                    GridMarkets.Rows.Insert(iRow)
                    GridMarkets.Rows(iRow).Cells("MkRanking").Value = 3
                    If Not IsDBNull(row("AIFMFivePrincipalMarketMarketCodeType3")) Then
                        If row("AIFMFivePrincipalMarketMarketCodeType3").ToString.Trim.Length > 0 Then
                            GridMarkets.Rows(iRow).Cells("MkType").Value = row("AIFMFivePrincipalMarketMarketCodeType3").ToString.Trim
                            If row("AIFMFivePrincipalMarketMarketCodeType3").ToString.Trim = "MIC" Then
                                GridMarkets.Rows(iRow).Cells("MkCode").Value = row("AIFMFivePrincipalMarketMarketCode3").ToString.Trim
                            End If
                            GridMarkets.Rows(iRow).Cells("MkValue").Value = row("AIFMFivePrincipalMarketAggregatedValueAmount3")
                        End If
                    End If
                    GridMarkets.Rows(iRow).Cells("MkEdit").Value = "EDIT"
                    GridMarkets.Rows(iRow).Cells("MkDelete").Value = "DELETE"

                    iRow = GridMarkets.RowCount()
                    GridMarkets.Rows.Insert(iRow)
                    GridMarkets.Rows(iRow).Cells("MkRanking").Value = 4
                    If Not IsDBNull(row("AIFMFivePrincipalMarketMarketCodeType4")) Then
                        If row("AIFMFivePrincipalMarketMarketCodeType4").ToString.Trim.Length > 0 Then
                            GridMarkets.Rows(iRow).Cells("MkType").Value = row("AIFMFivePrincipalMarketMarketCodeType4").ToString.Trim
                            If row("AIFMFivePrincipalMarketMarketCodeType4").ToString.Trim = "MIC" Then
                                GridMarkets.Rows(iRow).Cells("MkCode").Value = row("AIFMFivePrincipalMarketMarketCode4").ToString.Trim
                            End If
                            GridMarkets.Rows(iRow).Cells("MkValue").Value = row("AIFMFivePrincipalMarketAggregatedValueAmount4")
                        End If
                    End If
                    GridMarkets.Rows(iRow).Cells("MkEdit").Value = "EDIT"
                    GridMarkets.Rows(iRow).Cells("MkDelete").Value = "DELETE"

                    iRow = GridMarkets.RowCount()
                    GridMarkets.Rows.Insert(iRow)
                    GridMarkets.Rows(iRow).Cells("MkRanking").Value = 5
                    If Not IsDBNull(row("AIFMFivePrincipalMarketMarketCodeType5")) Then
                        If row("AIFMFivePrincipalMarketMarketCodeType5").ToString.Trim.Length > 0 Then
                            GridMarkets.Rows(iRow).Cells("MkType").Value = row("AIFMFivePrincipalMarketMarketCodeType5").ToString.Trim
                            If row("AIFMFivePrincipalMarketMarketCodeType5").ToString.Trim = "MIC" Then
                                GridMarkets.Rows(iRow).Cells("MkCode").Value = row("AIFMFivePrincipalMarketMarketCode5").ToString.Trim
                            End If
                            GridMarkets.Rows(iRow).Cells("MkValue").Value = row("AIFMFivePrincipalMarketAggregatedValueAmount5")
                        End If
                    End If
                    GridMarkets.Rows(iRow).Cells("MkEdit").Value = "EDIT"
                    GridMarkets.Rows(iRow).Cells("MkDelete").Value = "DELETE"

                    ' This block matches ReloadInstruments without its Clear; both must read the
                    ' same columns, or the grid would differ between first load and reload.
                    iRow = GridInstruments.RowCount()
                    GridInstruments.Rows.Insert(iRow)
                    GridInstruments.Rows(iRow).Cells("InstRanking").Value = 1
                    If Not IsDBNull(row("AIFMPrincipalInstrumentsSubAssetType1")) Then
                        If row("AIFMPrincipalInstrumentsSubAssetType1").ToString.Trim.Length > 0 Then
                            GridInstruments.Rows(iRow).Cells("InstType").Value = row("AIFMPrincipalInstrumentsSubAssetType1").ToString.Trim
                            GridInstruments.Rows(iRow).Cells("InstValue").Value = row("AIFMPrincipalInstrumentsAggregatedValueAmount1")
                        End If
                    End If
                    GridInstruments.Rows(iRow).Cells("InstEdit").Value = "EDIT"
                    GridInstruments.Rows(iRow).Cells("InstDelete").Value = "DELETE"

                    iRow = GridInstruments.RowCount()
                    GridInstruments.Rows.Insert(iRow)
                    GridInstruments.Rows(iRow).Cells("InstRanking").Value = 2
                    If Not IsDBNull(row("AIFMPrincipalInstrumentsSubAssetType2")) Then
                        If row("AIFMPrincipalInstrumentsSubAssetType2").ToString.Trim.Length > 0 Then
                            GridInstruments.Rows(iRow).Cells("InstType").Value = row("AIFMPrincipalInstrumentsSubAssetType2").ToString.Trim
                            GridInstruments.Rows(iRow).Cells("InstValue").Value = row("AIFMPrincipalInstrumentsAggregatedValueAmount2")
                        End If
                    End If
                    GridInstruments.Rows(iRow).Cells("InstEdit").Value = "EDIT"
                    GridInstruments.Rows(iRow).Cells("InstDelete").Value = "DELETE"

                    iRow = GridInstruments.RowCount()
                    GridInstruments.Rows.Insert(iRow)
                    GridInstruments.Rows(iRow).Cells("InstRanking").Value = 3
                    If Not IsDBNull(row("AIFMPrincipalInstrumentsSubAssetType3")) Then
                        If row("AIFMPrincipalInstrumentsSubAssetType3").ToString.Trim.Length > 0 Then
                            GridInstruments.Rows(iRow).Cells("InstType").Value = row("AIFMPrincipalInstrumentsSubAssetType3").ToString.Trim
                            GridInstruments.Rows(iRow).Cells("InstValue").Value = row("AIFMPrincipalInstrumentsAggregatedValueAmount3")
                        End If
                    End If
                    GridInstruments.Rows(iRow).Cells("InstEdit").Value = "EDIT"
                    GridInstruments.Rows(iRow).Cells("InstDelete").Value = "DELETE"

                    iRow = GridInstruments.RowCount()
                    GridInstruments.Rows.Insert(iRow)
                    GridInstruments.Rows(iRow).Cells("InstRanking").Value = 4
                    If Not IsDBNull(row("AIFMPrincipalInstrumentsSubAssetType4")) Then
                        If row("AIFMPrincipalInstrumentsSubAssetType4").ToString.Trim.Length > 0 Then
                            GridInstruments.Rows(iRow).Cells("InstType").Value = row("AIFMPrincipalInstrumentsSubAssetType4").ToString.Trim
                            GridInstruments.Rows(iRow).Cells("InstValue").Value = row("AIFMPrincipalInstrumentsAggregatedValueAmount4")
                        End If
                    End If
                    GridInstruments.Rows(iRow).Cells("InstEdit").Value = "EDIT"
                    GridInstruments.Rows(iRow).Cells("InstDelete").Value = "DELETE"

                    iRow = GridInstruments.RowCount()
                    GridInstruments.Rows.Insert(iRow)
                    GridInstruments.Rows(iRow).Cells("InstRanking").Value = 5
                    If Not IsDBNull(row("AIFMPrincipalInstrumentsSubAssetType5")) Then
                        If row("AIFMPrincipalInstrumentsSubAssetType5").ToString.Trim.Length > 0 Then
                            GridInstruments.Rows(iRow).Cells("InstType").Value = row("AIFMPrincipalInstrumentsSubAssetType5").ToString.Trim
                            GridInstruments.Rows(iRow).Cells("InstValue").Value = row("AIFMPrincipalInstrumentsAggregatedValueAmount5")
                        End If
                    End If
                    GridInstruments.Rows(iRow).Cells("InstEdit").Value = "EDIT"
                    GridInstruments.Rows(iRow).Cells("InstDelete").Value = "DELETE"

                    Exit For
                Next


            End If


            ' ReloadAssumptions and ReloadFunds run whether or not an AIFM row was found, but are
            ' skipped if anything above throws, since control jumps to the catch.
            Call ReloadAssumptions()
            Call ReloadFunds()


        Catch ex As Exception
            ' The form stays open with the controls filled before the failure, and only the
            ' message text is shown.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' All loading happens in the Load event, before the form is first shown.
    ''' </summary>
    Private Sub frmAIFM_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    ''' <summary>
    ''' Opens frmAbout modally through its default instance, blocking this form until it is closed.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        frmAbout.ShowDialog()
    End Sub
End Class
