' Five button handlers on the fund form: three save parts of the current fund's row in the AIFs
' table, and two paste clipboard text into the boxes that the first save reads. Each save takes
' values from text boxes and validates them. Blank optional fields become -1, and a non-numeric
' entry stops the save with a message. The values then go into an UPDATE on the shared objConn,
' keyed by FundCode, which also sets that section's flag column to 1. Button22 and Button17 copy
' txtCode into FundCode first, while Button21 uses FundCode as it already stands. Errors are shown
' in message boxes and never rethrown.
Imports System
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Threading
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Partial Public Class frmFund
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the two stress-test result texts and marks section I5. It writes to whatever code
    ''' FundCode already holds, with Nothing sent as an empty string. The success message appears
    ''' whatever number of rows the update touched.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Try

            Dim Article15 As String = ""
            Dim Article16 As String = ""

            ' Each text is trimmed and then passed through RemoveQuotes. An empty box stores an
            ' empty string rather than the -1 marker that the other saves use.
            Article15 = TextBox143.Text.Trim
            Article15 = RemoveQuotes(Article15)

            Article16 = TextBox144.Text.Trim
            Article16 = RemoveQuotes(Article16)

            Try
                ' OleDb binds ? placeholders by position, not by name, so the three AddWithValue
                ' calls must stay in placeholder order: article 15 text, article 16 text, then the
                ' fund code. Setting AIFSectionI5 in the same statement ties the section mark to a
                ' successful write.
                Dim strSQL As String = "UPDATE AIFs SET [StressTestsResultArticle15]=?,[StressTestsResultArticle16]=?,[AIFSectionI5]=1 WHERE AIFcode=?;"
                Dim Command As New System.Data.OleDb.OleDbCommand(strSQL, objConn)
                Command.Parameters.AddWithValue("@StressTestsResultArticle15", Article15)
                Command.Parameters.AddWithValue("@StressTestsResultArticle16", Article16)
                Command.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                Command.ExecuteNonQuery()
                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
            Catch ex As Exception
                ' Database errors get their own title and end the handler. The outer Catch only
                ' sees failures raised before the command is built, such as in reading the boxes
                ' or in RemoveQuotes.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
                Exit Sub
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Pastes clipboard text into TextBox143. If text is selected and the user answers No, the
    ''' caret moves to the end of the selection and the selection is cleared, so Paste inserts after
    ''' it instead of replacing it. Example: in "abcdef" with "cd" selected (start 2, length 2), No
    ''' puts the caret at 4, and the pasted text lands between "d" and "e".
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Try
            Dim objData As IDataObject
            objData = Clipboard.GetDataObject()
            ' Clipboard content that is not text is ignored silently, with no prompt and no paste.
            If objData.GetDataPresent(DataFormats.Text) Then
                If TextBox143.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Paste", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                        TextBox143.SelectionStart = TextBox143.SelectionStart + TextBox143.SelectionLength
                        TextBox143.SelectionLength = 0
                    End If
                End If
                TextBox143.Paste()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same paste logic as Button23, applied to TextBox144, the second box saved by Button21.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        Try
            Dim objData As IDataObject
            objData = Clipboard.GetDataObject()
            If objData.GetDataPresent(DataFormats.Text) Then
                If TextBox144.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Paste", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                        TextBox144.SelectionStart = TextBox144.SelectionStart + TextBox144.SelectionLength
                        TextBox144.SelectionLength = 0
                    End If
                End If
                TextBox144.Paste()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Saves the leverage section: the rehypothecation flag and rate, four borrowing amounts, three
    ''' derivative and short-position amounts, and the two method rates, then marks AIFSectionL. All
    ''' validation finishes before any database call, and every failed check leaves without writing.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Try
            ' The two method rates are required outright. This early check catches blanks, and the
            ' IsNumeric checks further down catch non-numbers.
            If TextBox153.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Gross Method Rate.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If TextBox154.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Commitment Method Rate.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' The reporting code is the text before the first space in ComboBox6, or the whole
            ' text when it has no space. Wrapping it in semicolons makes the lookup match whole
            ' codes only. Example: "12 abc" gives ";12;", which is found, while "1 abc" gives
            ' ";1;", which is not found even though "1" occurs inside ";11;".
            Dim str20 As String = ComboBox6.Text.Trim
            Dim strPos As Integer = InStr(str20, " ")
            If strPos > 1 Then
                str20 = str20.Substring(0, strPos - 1)
            End If
            str20 = ";" & str20 & ";"

            Dim ok24Article2 As String = ";2;3;4;5;6;8;9;11;12;13;14;15;17;18;20;21;22;23;24;26;27;29;30;31;32;33;35;36;37;38;39;40;41;42;43;44;45;"
            Dim blnOK2 As Boolean = False
            ' blnOK2 only decides whether fields 283 to 286 below may be left blank.
            If ok24Article2.IndexOf(str20) > -1 Then
                blnOK2 = True
            End If

            ' FundCode is refreshed from txtCode here, so the row updated is the one whose code is
            ' currently typed. The shared field keeps that code afterwards, which the Button21
            ' save then uses.
            FundCode = txtCode.Text.Trim
            Dim strSQL As String = ""

            Dim flag1 As Integer = 0
            Dim rate1 As String
            ' The rate is read only when RadioButton22 is checked. An unchecked button, or a
            ' checked one with an empty box, stores -1. A comma becomes a point so the text reads
            ' as a decimal in the SQL, e.g. "12,5" becomes "12.5".
            If RadioButton22.Checked = True Then
                flag1 = 1
                If TextBox145.Text.Trim.Length = 0 Then
                    rate1 = "-1"
                Else
                    If IsNumeric(TextBox145.Text.Trim) Then
                        rate1 = TextBox145.Text.Trim.Replace(",", ".")
                    Else
                        MsgBox("You have to specify the All Counterparty Collateral Rehypothecated Rate.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If
            Else
                flag1 = 0
                rate1 = "-1"
            End If

            ' Pattern for this and the next six amounts: blank gives -1 and a non-number stops the
            ' save. A number is rounded to a whole value by CLng, which rounds halves to even, and
            ' dividing by 1 turns the Long back into a Double. Example under a comma-decimal
            ' culture: "1234,6" becomes 1235 and "2,5" becomes 2. Because the result is whole, its
            ' text in the SQL has no decimal separator.
            Dim value3 As Double
            If TextBox151.Text.Trim.Length = 0 Then
                value3 = -1
                If blnOK2 Then
                    MsgBox("Field 283 is mandatory for AIFs to which Article 24(2) and 24(4) are applicable (field 20 <AIFReportingCode> in {2;3;4;5;6;8;9;11;12;13;14;15;17;18;20;21;22;23;24;26;27;29;30;31;32;33;35;36;37;38;39;40;41;42;43;44;45}).", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                If IsNumeric(TextBox151.Text.Trim) Then
                    value3 = CLng(CDbl(TextBox151.Text.Trim)) / 1
                Else
                    MsgBox("You have to specify the Unsecured Borrowing Amount.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim value4 As Double
            If TextBox150.Text.Trim.Length = 0 Then
                value4 = -1
                If blnOK2 Then
                    MsgBox("Field 284 is mandatory for AIFs to which Article 24(2) and 24(4) are applicable (field 20 <AIFReportingCode> in {2;3;4;5;6;8;9;11;12;13;14;15;17;18;20;21;22;23;24;26;27;29;30;31;32;33;35;36;37;38;39;40;41;42;43;44;45}).", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                If IsNumeric(TextBox150.Text.Trim) Then
                    value4 = CLng(CDbl(TextBox150.Text.Trim)) / 1
                Else
                    MsgBox("You have to specify the Secured Borrowing Prime Broker. Amount.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim value5 As Double
            If TextBox147.Text.Trim.Length = 0 Then
                value5 = -1
                If blnOK2 Then
                    MsgBox("Field 285 is mandatory for AIFs to which Article 24(2) and 24(4) are applicable (field 20 <AIFReportingCode> in {2;3;4;5;6;8;9;11;12;13;14;15;17;18;20;21;22;23;24;26;27;29;30;31;32;33;35;36;37;38;39;40;41;42;43;44;45}).", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                If IsNumeric(TextBox147.Text.Trim) Then
                    value5 = CLng(CDbl(TextBox147.Text.Trim)) / 1
                Else
                    MsgBox("You have to specify the Secured Borrowing Rev. Repo Amount.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim value6 As Double
            If TextBox146.Text.Trim.Length = 0 Then
                value6 = -1
                If blnOK2 Then
                    MsgBox("Field 286 is mandatory for AIFs to which Article 24(2) and 24(4) are applicable (field 20 <AIFReportingCode> in {2;3;4;5;6;8;9;11;12;13;14;15;17;18;20;21;22;23;24;26;27;29;30;31;32;33;35;36;37;38;39;40;41;42;43;44;45}).", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                If IsNumeric(TextBox146.Text.Trim) Then
                    value6 = CLng(CDbl(TextBox146.Text.Trim)) / 1
                Else
                    MsgBox("You have to specify the Secured Borrowing Other Amount.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            ' Values 7, 8 and 9 are optional for every reporting code, and a blank simply stores
            ' -1.
            Dim value7 As Double
            If TextBox149.Text.Trim.Length = 0 Then
                value7 = -1
            Else
                If IsNumeric(TextBox149.Text.Trim) Then
                    value7 = CLng(CDbl(TextBox149.Text.Trim)) / 1
                Else
                    MsgBox("You have to specify the Exchanged Traded Deriv. Exposure Value.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim value8 As Double
            If TextBox148.Text.Trim.Length = 0 Then
                value8 = -1
            Else
                If IsNumeric(TextBox148.Text.Trim) Then
                    value8 = CLng(CDbl(TextBox148.Text.Trim)) / 1
                Else
                    MsgBox("You have to specify the OTC Derivatives Amount.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim value9 As Double
            If TextBox152.Text.Trim.Length = 0 Then
                value9 = -1
            Else
                If IsNumeric(TextBox152.Text.Trim) Then
                    value9 = CLng(CDbl(TextBox152.Text.Trim)) / 1
                Else
                    MsgBox("You have to specify the Short Position Borrowed Securities Value.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            ' IsNumeric judges the text in the thread's current culture, so which separators it
            ' accepts depends on the machine setting. The replacement then leaves a point wherever
            ' a comma was typed.
            Dim rate12 As String
            If IsNumeric(TextBox153.Text.Trim) Then
                rate12 = TextBox153.Text.Trim.Replace(",", ".")
            Else
                MsgBox("You have to specify the Gross Method Rate.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Dim rate13 As String
            If IsNumeric(TextBox154.Text.Trim) Then
                rate13 = TextBox154.Text.Trim.Replace(",", ".")
            Else
                MsgBox("You have to specify the Commitment Method Rate.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Values are spliced into the statement as text, so each must read as a SQL number;
            ' only the fund code goes in as a ? parameter. Setting AIFSectionL in the same
            ' statement ties the section mark to a successful write.
            Try
                strSQL = "UPDATE AIFs SET [AllCounterpartyCollateralRehypothecationFlag]=" & flag1 & ",[AllCounterpartyCollateralRehypothecatedRate]=" & rate1 & ",[UnsecuredBorrowingAmount]=" & value3 & ",[SecuredBorrowingPrimeBrokerageAmount]=" & value4 & ",[SecuredBorrowingReverseRepoAmount]=" & value5 & ",[SecuredBorrowingOtherAmount]=" & value6 & ",[ExchangedTradedDerivativesExposureValue]=" & value7 & ",[OTCDerivativesAmount]=" & value8 & ",[ShortPositionBorrowedSecuritiesValue]=" & value9 & ",[GrossMethodRate]=" & rate12 & ",[CommitmentMethodRate]=" & rate13 & ",[AIFSectionL]=1 WHERE AIFcode=?;"
                Dim Command As New System.Data.OleDb.OleDbCommand(strSQL, objConn)
                Command.Parameters.AddWithValue("@AIFcode", FundCode)
                Command.ExecuteNonQuery()
                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
                Exit Sub
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves section I2: the CCP clearing flag, the annual return rate, three two-way rate splits
    ''' and one three-way split, and three collateral amounts. Every split that has a filled rate
    ''' must total 100 before anything is written.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Try
            If TextBox30.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Annual Investment Return Rate.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' As in Button22, the row written follows the code currently in txtCode.
            FundCode = txtCode.Text.Trim
            Dim strSQL As String = ""

            Dim rate1 As String
            ' Blank was rejected above, so the annual return rate is either "NA" in any letter
            ' case, stored as -1, or a number. Example: "na" gives -1, and "7,25" gives "7.25".
            If TextBox30.Text.Trim.ToUpper = "NA" Then
                rate1 = "-1"
            Else
                If IsNumeric(TextBox30.Text.Trim) Then
                    rate1 = TextBox30.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the Aggregated Value Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            ' Assigning the Integer -1 to a String stores the text "-1", the same marker that the
            ' numeric fields use.
            Dim rate2 As String
            If TextBox31.Text.Trim.Length = 0 Then
                rate2 = -1
            Else
                If IsNumeric(TextBox31.Text.Trim) Then
                    rate2 = TextBox31.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the Regulated Market Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim rate3 As String
            If TextBox32.Text.Trim.Length = 0 Then
                rate3 = -1
            Else
                If IsNumeric(TextBox32.Text.Trim) Then
                    rate3 = TextBox32.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the OTC Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim rate4 As String
            If TextBox33.Text.Trim.Length = 0 Then
                rate4 = -1
            Else
                If IsNumeric(TextBox33.Text.Trim) Then
                    rate4 = TextBox33.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the Regulated Market Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim rate5 As String
            If TextBox34.Text.Trim.Length = 0 Then
                rate5 = -1
            Else
                If IsNumeric(TextBox34.Text.Trim) Then
                    rate5 = TextBox34.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the OTC Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim rate6 As String
            If TextBox35.Text.Trim.Length = 0 Then
                rate6 = -1
            Else
                If IsNumeric(TextBox35.Text.Trim) Then
                    rate6 = TextBox35.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the CCP Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim rate7 As String
            If TextBox36.Text.Trim.Length = 0 Then
                rate7 = -1
            Else
                If IsNumeric(TextBox36.Text.Trim) Then
                    rate7 = TextBox36.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the Bilateral Clearing Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim rate8 As String
            If TextBox37.Text.Trim.Length = 0 Then
                rate8 = -1
            Else
                If IsNumeric(TextBox37.Text.Trim) Then
                    rate8 = TextBox37.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the CCP Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim rate9 As String
            If TextBox38.Text.Trim.Length = 0 Then
                rate9 = -1
            Else
                If IsNumeric(TextBox38.Text.Trim) Then
                    rate9 = TextBox38.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the Bilateral Clearing Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim rate10 As String
            If TextBox39.Text.Trim.Length = 0 Then
                rate10 = -1
            Else
                If IsNumeric(TextBox39.Text.Trim) Then
                    rate10 = TextBox39.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the Bilateral Clearing Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            ' The three collateral amounts follow the same whole-number rounding as the amounts in
            ' Button22, and blanks store -1.
            Dim value1 As Double
            If TextBox44.Text.Trim.Length = 0 Then
                value1 = -1
            Else
                If IsNumeric(TextBox44.Text.Trim) Then
                    value1 = CLng(CDbl(TextBox44.Text.Trim)) / 1
                Else
                    MsgBox("You have to specify the All Counterparty Collateral Cash.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim value2 As Double
            If TextBox45.Text.Trim.Length = 0 Then
                value2 = -1
            Else
                If IsNumeric(TextBox45.Text.Trim) Then
                    value2 = CLng(CDbl(TextBox45.Text.Trim)) / 1
                Else
                    MsgBox("You have to specify the All Counterparty Collateral Securities.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Dim value3 As Double
            If TextBox46.Text.Trim.Length = 0 Then
                value3 = -1
            Else
                If IsNumeric(TextBox46.Text.Trim) Then
                    value3 = CLng(CDbl(TextBox46.Text.Trim)) / 1
                Else
                    MsgBox("You have to specify the All Counterparty Other Collateral Posted.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            ' flag1 is 1 when RadioButton6 is checked and 0 otherwise. Unlike the Button22 flag,
            ' no rate field here depends on it.
            Dim flag1 As Integer = 0
            If RadioButton6.Checked = True Then
                flag1 = 1
            Else
                flag1 = 0
            End If

            ' The culture is switched to en-US so that CDbl, and the string-to-number conversion
            ' in each comparison with -1, read the point-decimal rate texts correctly. Under a
            ' comma-decimal culture, "12.5" would not read as 12.5. The Finally restores the
            ' user's culture even when a check exits early.
            Dim oldCI As CultureInfo = Thread.CurrentThread.CurrentCulture
            Try
                Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
                ' A pair is checked only when at least one side differs from -1, so two blanks
                ' skip it. Pairs are compared exactly, with no rounding: 60 and 40 pass, while 60
                ' and 45 fail.
                If (rate2 <> -1) Or (rate3 <> -1) Then
                    If (CDbl(rate2) + CDbl(rate3)) <> 100 Then
                        MsgBox("The sum of Traded Securities should be 100%.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If
                If (rate4 <> -1) Or (rate5 <> -1) Then
                    If (CDbl(rate4) + CDbl(rate5)) <> 100 Then
                        MsgBox("The sum of Traded Derivatives should be 100%.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If

                If (rate6 <> -1) Or (rate7 <> -1) Then
                    If (CDbl(rate6) + CDbl(rate7)) <> 100 Then
                        MsgBox("The sum of Cleared Derivatives should be 100%.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If

                ' The repo group has three parts, and all three count toward the 100; their sum is
                ' rounded to 6 decimals first. For example, 50 + 30 + 20 passes.
                If (rate8 <> -1) Or (rate9 <> -1) Or (rate10 <> -1) Then
                    If Math.Round(CDbl(rate8) + CDbl(rate9) + CDbl(rate10), 6) <> 100 Then
                        MsgBox("The sum of Cleared Repos should be 100%.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If
            Catch ex As Exception
                ' A conversion failure in any of the checks lands here with its message, and
                ' nothing is written.
                MsgBox("Error validating parameters." & vbLf & ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            Finally
                Thread.CurrentThread.CurrentCulture = oldCI
            End Try


            ' As in Button22, only the fund code is a parameter. Rates enter the text in
            ' point-decimal form and amounts as whole numbers. By this point the Finally above has
            ' already restored the user's culture.
            Try
                strSQL = "UPDATE AIFs SET [ClearTransactionsThroughCCPFlag]=" & flag1 & ",[AnnualInvestmentReturnRate]=" & rate1 & ",[TradedSecuritiesRegulatedMarketRate]=" & rate2 & ",[TradedSecuritiesOTCRate]=" & rate3 & ",[TradedDerivativesRegulatedMarketRate]=" & rate4 & ",[TradedDerivativesOTCRate]=" & rate5 & ",[ClearedDerivativesRateCCPRate]=" & rate6 & ",[ClearedDerivativesRateBilateralClearingRate]=" & rate7 & ",[ClearedReposRateCCPRate]=" & rate8 & ",[ClearedReposRateBilateralClearingRate]=" & rate9 & ",[ClearedReposRateTriPartyRepoClearingRate]=" & rate10 & ",[AllCounterpartyCollateralCash]=" & value1 & ",[AllCounterpartyCollateralSecurities]=" & value2 & ",[AllCounterpartyOtherCollateralPosted]=" & value3 & ",[AIFSectionI2]=1 WHERE AIFcode=?;"
                Dim Command As New System.Data.OleDb.OleDbCommand(strSQL, objConn)
                Command.Parameters.AddWithValue("@AIFcode", FundCode)
                Command.ExecuteNonQuery()
                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
                Exit Sub
            End Try

        Catch ex As Exception
            ' Catches failures outside the two inner blocks, such as an amount too large for CLng.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
