' Handles the grids and OK buttons on the header and details tabs of the AIFM form. In the
' markets, instruments and assumptions grids, a left click on the edit or delete column either
' opens a modal dialog or, after confirmation, changes the database. Each grid is reloaded only
' after a dialog returns OK or after a delete attempt. Two OK buttons check their tab's fields in
' order and stop at the first failure, then write an UPDATE to the AIFM table. Every command runs
' on the form's shared objConn connection, which must already be open because ExecuteNonQuery
' requires an open connection.
Imports System.Data.OleDb
Partial Public Class frmAIFM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Columns are matched by index: 4 opens the edit dialog and 5 clears the slot. Clicks on the
    ''' header row (row index -1), other mouse buttons and any other column do nothing.
    ''' </summary>
    Private Sub GridMarkets_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridMarkets.CellMouseDown
        Try
            If e.RowIndex < 0 Then Exit Sub
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Select Case e.ColumnIndex
                    Case 4  ' Edit
                        Dim frm As New frmMarkets(False)
                        frm.lblRank.Text = GridMarkets.Rows(e.RowIndex).Cells("MkRanking").Value
                        frm.ComboBox1.Text = GridMarkets.Rows(e.RowIndex).Cells("MkType").Value
                        ' A market code is copied into the dialog only for MIC-type rows; for
                        ' other types TextBox1 keeps whatever the new dialog starts with.
                        If GridMarkets.Rows(e.RowIndex).Cells("MkType").Value = "MIC" Then
                            frm.TextBox1.Text = GridMarkets.Rows(e.RowIndex).Cells("MkCode").Value
                        End If
                        frm.TextBox2.Text = GridMarkets.Rows(e.RowIndex).Cells("MkValue").Value
                        ' The grid is reloaded only on OK, so a cancelled edit leaves the
                        ' displayed rows as they were. The dialog is disposed either way, because
                        ' a form shown with ShowDialog is not disposed when it closes.
                        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ReloadMarkets()
                        End If
                        frm.Dispose()
                    Case 5  ' Delete
                        If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                            Try
                                Dim S As String
                                ' Deleting does not remove a row. The ranking, 1 to 5, picks which
                                ' numbered column triple is reset to type 'NOT', an empty code and
                                ' a zero amount. For example, ranking 3 resets the CodeType3,
                                ' Code3 and AggregatedValueAmount3 columns. The statement has no
                                ' WHERE clause, so it applies to every row of AIFM.
                                Select Case CInt(GridMarkets.Rows(e.RowIndex).Cells("MkRanking").Value)
                                    Case 1
                                        S = "UPDATE AIFM SET [AIFMFivePrincipalMarketMarketCodeType1]='NOT',[AIFMFivePrincipalMarketMarketCode1]='',[AIFMFivePrincipalMarketAggregatedValueAmount1]=0;"
                                    Case 2
                                        S = "UPDATE AIFM SET [AIFMFivePrincipalMarketMarketCodeType2]='NOT',[AIFMFivePrincipalMarketMarketCode2]='',[AIFMFivePrincipalMarketAggregatedValueAmount2]=0;"
                                    Case 3
                                        S = "UPDATE AIFM SET [AIFMFivePrincipalMarketMarketCodeType3]='NOT',[AIFMFivePrincipalMarketMarketCode3]='',[AIFMFivePrincipalMarketAggregatedValueAmount3]=0;"
                                    Case 4
                                        S = "UPDATE AIFM SET [AIFMFivePrincipalMarketMarketCodeType4]='NOT',[AIFMFivePrincipalMarketMarketCode4]='',[AIFMFivePrincipalMarketAggregatedValueAmount4]=0;"
                                    Case 5
                                        S = "UPDATE AIFM SET [AIFMFivePrincipalMarketMarketCodeType5]='NOT',[AIFMFivePrincipalMarketMarketCode5]='',[AIFMFivePrincipalMarketAggregatedValueAmount5]=0;"
                                    ' An out-of-range ranking leaves the whole handler here, so no
                                    ' update runs and the grid is not reloaded.
                                    Case Else
                                        Exit Sub
                                End Select
                                Dim objCmd As New OleDb.OleDbCommand(S, objConn)
                                objCmd.ExecuteNonQuery()
                            Catch ex As Exception
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                            End Try
                            ReloadMarkets()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same pattern as the markets grid, shifted one column to the left: column 3 edits
    ''' and column 4 clears an instrument slot.
    ''' </summary>
    Private Sub GridInstruments_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridInstruments.CellMouseDown
        Try
            If e.RowIndex < 0 Then Exit Sub
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Select Case e.ColumnIndex
                    Case 3  ' Edit
                        Dim frm As New frmInstruments(False)
                        frm.lblRank.Text = GridInstruments.Rows(e.RowIndex).Cells("InstRanking").Value
                        frm.ComboBox1.Text = GridInstruments.Rows(e.RowIndex).Cells("InstType").Value
                        ' Unlike markets, there is no code field here; the dialog receives only
                        ' the ranking, the type and the value.
                        frm.TextBox2.Text = GridInstruments.Rows(e.RowIndex).Cells("InstValue").Value
                        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ReloadInstruments()
                        End If
                        frm.Dispose()
                    Case 4  ' Delete
                        If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                            Try
                                Dim S As String
                                ' The ranking, 1 to 5, selects the numbered sub-asset type and
                                ' amount columns. The type is reset to 'NTA_NTA_NOTA' and the
                                ' amount to 0, again across every AIFM row because there is no
                                ' WHERE clause.
                                Select Case CInt(GridInstruments.Rows(e.RowIndex).Cells("InstRanking").Value)
                                    Case 1
                                        S = "UPDATE AIFM SET [AIFMPrincipalInstrumentsSubAssetType1]='NTA_NTA_NOTA',[AIFMPrincipalInstrumentsAggregatedValueAmount1]=0;"
                                    Case 2
                                        S = "UPDATE AIFM SET [AIFMPrincipalInstrumentsSubAssetType2]='NTA_NTA_NOTA',[AIFMPrincipalInstrumentsAggregatedValueAmount2]=0;"
                                    Case 3
                                        S = "UPDATE AIFM SET [AIFMPrincipalInstrumentsSubAssetType3]='NTA_NTA_NOTA',[AIFMPrincipalInstrumentsAggregatedValueAmount3]=0;"
                                    Case 4
                                        S = "UPDATE AIFM SET [AIFMPrincipalInstrumentsSubAssetType4]='NTA_NTA_NOTA',[AIFMPrincipalInstrumentsAggregatedValueAmount4]=0;"
                                    Case 5
                                        S = "UPDATE AIFM SET [AIFMPrincipalInstrumentsSubAssetType5]='NTA_NTA_NOTA',[AIFMPrincipalInstrumentsAggregatedValueAmount5]=0;"
                                    Case Else
                                        ' As with markets, an unknown ranking exits without
                                        ' running an update and without reloading the grid.
                                        Exit Sub
                                End Select
                                Dim objCmd As New OleDb.OleDbCommand(S, objConn)
                                objCmd.ExecuteNonQuery()
                            Catch ex As Exception
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                            End Try
                            ReloadInstruments()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' The trimmed manager code is passed to the assumptions dialog with True, where the
            ' grid's edit path passes False. The grid is reloaded only when the dialog returns OK.
            Dim frm As New frmAssumptions(True, txtCode.Text.Trim)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ReloadAssumptions()
            End If
            frm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Column 2 edits and column 3 deletes. Unlike the other two grids, deleting removes the row
    ''' from AIFMAssumptions instead of blanking columns.
    ''' </summary>
    Private Sub GridAssumptions_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridAssumptions.CellMouseDown

        Try
            If e.RowIndex < 0 Then Exit Sub
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Select Case e.ColumnIndex
                    Case 2  ' Edit
                        ' The dialog is prefilled with the question number and description and
                        ' receives the same trimmed manager code that Button1 passes.
                        Dim frm As New frmAssumptions(False, txtCode.Text.Trim)
                        frm.TextBox1.Text = GridAssumptions.Rows(e.RowIndex).Cells("AssQuestion").Value
                        frm.TextBox2.Text = GridAssumptions.Rows(e.RowIndex).Cells("AssDescription").Value
                        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ReloadAssumptions()
                        End If
                        frm.Dispose()
                    Case 3  ' Delete
                        If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                            Try
                                Dim S As String
                                Dim strQuestionNo As Integer
                                ' The cell value is converted implicitly to Integer, so a
                                ' non-numeric question number throws and is reported by the inner
                                ' Catch. A valid number is concatenated as a plain number; for
                                ' example, question 7 gives DELETE * FROM AIFMAssumptions WHERE
                                ' QuestionNumber=7;
                                strQuestionNo = GridAssumptions.Rows(e.RowIndex).Cells("AssQuestion").Value
                                S = "DELETE * FROM AIFMAssumptions WHERE QuestionNumber=" & strQuestionNo & ";"
                                Dim objCmd As New OleDb.OleDbCommand(S, objConn)
                                objCmd.ExecuteNonQuery()
                            Catch ex As Exception
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                            End Try
                            ' BeginInvoke queues ReloadAssumptions on the form's message loop. The
                            ' grid is therefore rebuilt after this CellMouseDown handler has
                            ' returned, rather than while the grid is still handling the click.
                            BeginInvoke(New MethodInvoker(AddressOf ReloadAssumptions))
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub Label24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label24.Click

    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' Errors raised while the form closes are ignored instead of being reported.
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub cmdOK3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK3.Click
        ' Saves the identifiers and the assets-under-management figures. The checks require both
        ' amounts and a three-letter base currency. For a currency other than EUR, they also
        ' require a rate type of ECB or OTH, a description when the type is OTH, and a rate.
        Try
            If TextBox4.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Amount in Euro.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If TextBox41.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Amount in the Base Currency.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If TextBox40.Text.Trim.Length <> 3 Then
                MsgBox("You have to specify the Base Currency.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' The comparison is case-insensitive after trimming, so 'eur' counts as EUR and skips
            ' the rate checks.
            If TextBox40.Text.ToUpper.Trim <> "EUR" Then
                If ComboBox7.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Reference Rate Type.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                If ComboBox7.Text.ToUpper.Trim <> "OTH" And ComboBox7.Text.ToUpper.Trim <> "ECB" Then
                    MsgBox("You have to select the Reference Rate Type.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                If ComboBox7.Text.ToUpper.Trim = "OTH" And TextBox43.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Reference Rate Type Description.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                If TextBox42.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim strLEI As String = txtLEI.Text.Trim
            Dim strBIC As String = txtBIC.Text.Trim

            ' BIC and LEI are optional. When present, only their length is checked: 11 characters
            ' for BIC and 20 for LEI.
            If strBIC.Length > 0 Then
                If strBIC.Length <> 11 Then
                    MsgBox("The BIC code is not valid. It should be 11 characters.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            If strLEI.Length > 0 Then
                If strLEI.Length <> 20 Then
                    MsgBox("The LEI code is not valid. It should be 20 characters.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim strOldNCACode As String = TextBox6.Text.Trim
            Dim strOldNCACountryCode As String = TextBox47.Text.Trim

            ' Without a former country code, the former code is dropped both from the saved value
            ' and from the screen. With a country code, the former code becomes required.
            If strOldNCACountryCode.Length = 0 Then
                strOldNCACode = ""
                TextBox6.Text = ""
            End If
            If strOldNCACountryCode.Length > 0 Then
                If strOldNCACode.Length = 0 Then
                    MsgBox("You have to specify the Former country code.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim dGAV As Double

            ' IsNumeric checks the text under the current culture, CDbl parses it, and CLng rounds
            ' it to a whole number using banker's rounding; integer division by 1 leaves the
            ' result unchanged. For example, '1234.5' becomes 1234 and '1235.5' becomes 1236 where
            ' '.' is the decimal separator.
            If IsNumeric(TextBox4.Text.Trim) Then
                dGAV = CLng(CDbl(TextBox4.Text.Trim)) \ 1
            Else
                MsgBox("You have to specify the Amount in Euro.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Dim strBaseCurCode As String = TextBox40.Text.Trim
            Dim dGAV_BaseCurrency As Double

            If IsNumeric(TextBox41.Text.Trim) Then
                ' The amount in the base currency gets the same whole-number rounding as the euro
                ' amount.
                dGAV_BaseCurrency = CLng(CDbl(TextBox41.Text.Trim)) \ 1
            Else
                MsgBox("You have to specify the Amount in the Base Currency.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Try

                Dim sSQL As String
                ' OleDb binds '?' placeholders by position, so the AddWithValue calls must follow
                ' the order of '?' in the SQL. LEI, BIC, former code and former country code come
                ' first; the non-EUR branch then adds base currency, rate type and description.
                Dim objCmd As New OleDb.OleDbCommand("", objConn)
                objCmd.Parameters.AddWithValue("?", strLEI)
                objCmd.Parameters.AddWithValue("?", strBIC)
                objCmd.Parameters.AddWithValue("?", strOldNCACode)
                objCmd.Parameters.AddWithValue("?", strOldNCACountryCode)
                If TextBox40.Text.ToUpper.Trim <> "EUR" Then
                    Dim dRate As String
                    If IsNumeric(TextBox42.Text.Trim) Then
                        ' The rate stays as text and is spliced into the SQL, so a comma decimal
                        ' separator is replaced by a dot. For example, '0,85' is written as 0.85
                        ' in the statement.
                        dRate = TextBox42.Text.ToString.Replace(",", ".")
                    Else
                        MsgBox("You have to specify the Rate.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    Dim strRateType As String = ComboBox7.Text.ToUpper.Trim
                    Dim strRateDesc As String = TextBox43.Text.Trim

                    ' For ECB the description is stored empty, even if the text box holds text.
                    If strRateType = "ECB" Then
                        strRateDesc = ""
                    End If

                    ' The amounts and the rate are concatenated rather than bound. Saving sets
                    ' both section flags B and C to 1, and the statement has no WHERE clause, so
                    ' every AIFM row is updated.
                    sSQL = "UPDATE AIFM SET [AIFMIdentifierLEI]=?,[AIFMIdentifierBIC]=?,[OldAIFMIdentifierNCACode]=?,[OldAIFMIdentifierNCACountryCode]=?,[AUMAmountInEuro]=" & dGAV & ",[AIFMBaseCurrencyDescriptionAUMAmountInBaseCurrency]=" & dGAV_BaseCurrency & ",[AIFMBaseCurrencyDescriptionFXEURRate]=" & dRate & ",[AIFMBaseCurrencyDescriptionBaseCurrency]=?,[AIFMBaseCurrencyDescriptionFXEURReferenceRateType]=?,[AIFMBaseCurrencyDescriptionFXEUROtherReferenceRateDescription]=?,[AIFMSectionB]=1,[AIFMSectionC]=1;"
                    objCmd.Parameters.AddWithValue("?", strBaseCurCode)
                    objCmd.Parameters.AddWithValue("?", strRateType)
                    objCmd.Parameters.AddWithValue("?", strRateDesc)
                Else
                    ' In the EUR branch the currency is written as the literal 'EUR' with an empty
                    ' rate type and description. The FX rate column is not touched, so only the
                    ' four identifier placeholders are bound.
                    sSQL = "UPDATE AIFM SET [AIFMIdentifierLEI]=?,[AIFMIdentifierBIC]=?,[OldAIFMIdentifierNCACode]=?,[OldAIFMIdentifierNCACountryCode]=?,[AUMAmountInEuro]=" & dGAV & ",[AIFMBaseCurrencyDescriptionAUMAmountInBaseCurrency]=" & dGAV_BaseCurrency & ",[AIFMBaseCurrencyDescriptionBaseCurrency]='EUR',[AIFMBaseCurrencyDescriptionFXEURReferenceRateType]='',[AIFMBaseCurrencyDescriptionFXEUROtherReferenceRateDescription]='',[AIFMSectionB]=1,[AIFMSectionC]=1;"
                End If

                objCmd.CommandText = sSQL
                objCmd.ExecuteNonQuery()

                ' A count of 0 means AIFM has no row to update. The success message is then not
                ' shown.
                If objCmd.ExecuteNonQuery = 0 Then
                    MsgBox("Error updating Manager Details. No row in database.", MsgBoxStyle.Critical)
                Else
                    MsgBox("AIFMD details succesfully updated in database.", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating AIFMD details in database.")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
        End Try

    End Sub

    ' Manager Details Tab
    Private Sub cmdOK2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK2.Click
        ' Saves the manager details tab and sets section A to 1. Each field is checked in turn,
        ' and the first failure shows a message and returns without writing anything.
        Try
            Dim dtReportStart As DateTime = DtPicker1.Value
            Dim dtReportEnd As DateTime = DtPicker3.Value

            ' Escaping the slashes forces '/' whatever the culture's date separator is. A picker
            ' still set to 1 January 1900 counts as a missing date.
            If Format(dtReportStart, "MM\/dd\/yyyy") = "01/01/1900" Then
                MsgBox("You have to specify the Report Start Date.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If Format(dtReportEnd, "MM\/dd\/yyyy") = "01/01/1900" Then
                MsgBox("You have to specify the Report End Date.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If ComboBox1.Text.Trim.Length < 2 Then
                MsgBox("You have to specify the Reporting period Type.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If ComboBox2.Text.Trim.Length <> 4 Then
                MsgBox("You have to specify the Reporting period Year.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If ComboBox16.Text.Trim.Length < 4 Then
                MsgBox("You have to specify the Filing Type.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If ComboBox8.Text.Trim.Length < 1 Then
                MsgBox("You have to specify the Content Type.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If ComboBox6.Text.Trim.Length < 1 Then
                MsgBox("You have to specify the Reporting Code.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If TextBox1.Text.Trim.Length < 2 Then
                MsgBox("You have to specify the Juristiction (country code).", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If txtCode.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the AIFM CySEC code.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If ValidateFundManager(txtCode.Text) = False Then
                MsgBox("The AIFM CySEC code is not acceptable.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If txtName.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the AIFM Name.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Dim strCode As String = txtCode.Text.Trim

            Dim strName As String = txtName.Text.Trim
            ' AIFMcode, and AIFMReportingCode below, are form-level values assigned before the
            ' update runs. They therefore change even if a later check or the update itself fails.
            AIFMcode = txtCode.Text.Trim

            ' Only the first two characters of the period type are stored. The earlier check
            ' guarantees that the trimmed text has at least two characters, so the untrimmed text
            ' is long enough for Substring.
            Dim strRepPerType As String = ComboBox1.Text.Substring(0, 2)
            Dim strRepPerYear As Integer
            ' The year must be numeric and later than 2012. '2013' is accepted, while '2012' is
            ' rejected with the same message as a missing year.
            If IsNumeric(ComboBox2.Text.Trim) Then
                If CInt(ComboBox2.Text.Trim) > 2012 Then
                    strRepPerYear = ComboBox2.Text.Trim
                Else
                    MsgBox("You have to specify the Reporting period Year.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                MsgBox("You have to specify the Reporting period Year.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Only the four-character prefix of the selection is compared and stored, and it must
            ' be INIT or AMND.
            Dim strFilingType As String = ComboBox16.Text.Substring(0, 4)
            If strFilingType <> "INIT" Then
                If strFilingType <> "AMND" Then
                    MsgBox("You have to select the Filing Type.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim intContentType As Integer
            ' The content type is the leading digit of the selection. The earlier non-empty check
            ' keeps Substring(0, 1) in range.
            If IsNumeric(ComboBox8.Text.Substring(0, 1)) Then
                intContentType = ComboBox8.Text.Substring(0, 1)
            Else
                MsgBox("You have to specify the Content Type.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Dim strObligationChangeType As String = ""
            Dim lngObligationChangeContent As Integer = 0
            Dim strObligationChangeQuarter As String = ""

            ' The change type is the first two characters, with 'XX' mapped to empty. The contents
            ' code is the leading digit or stays 0, and the quarter is the first two characters.
            If ComboBox4.Text.Trim.Length >= 2 Then strObligationChangeType = ComboBox4.Text.Substring(0, 2)
            If strObligationChangeType = "XX" Then strObligationChangeType = ""
            If ComboBox5.Text.Trim.Length >= 1 Then
                If IsNumeric(ComboBox5.Text.Substring(0, 1)) Then
                    lngObligationChangeContent = ComboBox5.Text.Substring(0, 1)
                End If
            End If
            If ComboBox3.Text.Trim.Length >= 2 Then strObligationChangeQuarter = ComboBox3.Text.Substring(0, 2)

            ' A quarter matters only when a change is recorded. With no type and contents 0, the
            ' quarter is cleared; otherwise it is required. For example, type 'XX' with an empty
            ' contents box saves an empty quarter.
            If lngObligationChangeContent = 0 And strObligationChangeType.Length = 0 Then
                strObligationChangeQuarter = ""
            Else
                If strObligationChangeQuarter.Length = 0 Then
                    MsgBox("You have to specify the Reporting Obligation Change quarter.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            ' Each flag is stored as 1 or 0. The initial values here are replaced by the
            ' radio-button checks below.
            Dim intLastReporting As Integer = 0
            Dim intEEA As Integer = 1
            Dim intNoReporting As Integer = 0
            Dim intEXT As Integer = 0

            If RadioButton4.Checked = True Then intLastReporting = 1 Else intLastReporting = 0

            If RadioButton10.Checked = True Then intEEA = 1 Else intEEA = 0
            If RadioButton12.Checked = True Then intNoReporting = 1 Else intNoReporting = 0

            ' AIFMReportingCode takes the leading digit. ComboBox6 was already required to be
            ' non-empty after trimming, which keeps Substring(0, 1) in range.
            If IsNumeric(ComboBox6.Text.Substring(0, 1)) Then
                AIFMReportingCode = ComboBox6.Text.Substring(0, 1)
            Else
                MsgBox("You have to specify the Reporting Code.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Dim strJuristiction As String = TextBox1.Text.Trim
            If RadioButton2.Checked = True Then intEXT = 1 Else intEXT = 0

            Try
                ' Text values go through positional '?' parameters, bound below in the order code,
                ' name, period type, change type, quarter, filing type and jurisdiction. Numbers
                ' are concatenated, and dates are written as Access #MM/dd/yyyy# literals. There
                ' is no WHERE clause, so every AIFM row is updated.
                Dim sSQL As String = "UPDATE AIFM SET [AIFMcode]=?,[AIFMName]=?" & _
                                    ",[ReportingPeriodStartDate]=#" & Format(dtReportStart, "MM\/dd\/yyyy") & "#" & _
                                    ",[ReportingPeriodEndDate]=#" & Format(dtReportEnd, "MM\/dd\/yyyy") & "#" & _
                                    ",[ReportingPeriodYear]=" & strRepPerYear & "" & _
                                    ",[ReportingPeriodType]=?" & _
                                    ",[AIFMReportingObligationChangeFrequencyCode]=?" & _
                                    ",[AIFMReportingObligationChangeContentsCode]=" & lngObligationChangeContent & "" & _
                                    ",[AIFMReportingObligationChangeQuarter]=?" & _
                                    ",[AIFMFilingType]=?" & _
                                    ",[AIFMContentType]=" & intContentType & "" & _
                                    ",[AIFMLastReportingFlag]=" & intLastReporting & "" & _
                                    ",[AIFMReportingCode]=" & AIFMReportingCode & "" & _
                                    ",[AIFMJurisdiction]=?" & _
                                    ",[AIFMEEAFlag]=" & intEEA & "" & _
                                    ",[AIFMNoReportingFlag]=" & intNoReporting & "" & _
                                    ",[AIFMExtended]=" & intEXT & "" & _
                                    ",[AIFMSectionA]=1" & _
                                    ";"
                Dim objCmd As New OleDb.OleDbCommand(sSQL, objConn)
                objCmd.Parameters.AddWithValue("?", strCode)
                objCmd.Parameters.AddWithValue("?", strName)
                objCmd.Parameters.AddWithValue("?", strRepPerType)
                objCmd.Parameters.AddWithValue("?", strObligationChangeType)
                objCmd.Parameters.AddWithValue("?", strObligationChangeQuarter)
                objCmd.Parameters.AddWithValue("?", strFilingType)
                objCmd.Parameters.AddWithValue("?", strJuristiction)
                objCmd.ExecuteNonQuery()
                If objCmd.ExecuteNonQuery = 0 Then
                    MsgBox("Error updating Manager Details. No row in database.", MsgBoxStyle.Critical)
                End If
                MsgBox("AIFMD details succesfully updated in database.", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating AIFMD details in database.")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
        End Try

    End Sub

End Class
