' Saves one fund's liquidity, redemption, arrangement, preferential-treatment and financing inputs
' into its AIFs row, and handles the edit, delete and add actions of the counterparty-exposure and
' investor-group grids. The save handler checks the form section by section and stops with a
' message box at the first failure, before anything is written. Empty optional inputs become -1,
' and everything is then written by a single UPDATE keyed on the form-level FundCode. FundCode and
' the shared objConn connection are also used by the grid handlers, which choose an action from
' the clicked column, open frmRiskCCP or frmRiskGroups dialogs prefilled from the row, and reload
' the grid afterwards.
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Threading

Partial Public Class frmFund
    Inherits System.Windows.Forms.Form

#Region "Sezione 2, 3"

    ''' <summary>
    ''' Validates and saves the form's sections I.2, I.3 and II in one UPDATE. Every validation runs
    ''' before the database is touched, so a rejected input leaves the stored row unchanged.
    ''' </summary>
    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        Try
            'SEZIONE I.2
            Dim PreferentialTreatment1 As Integer
            If RadioButton12.Checked = True Then
                PreferentialTreatment1 = 1
            Else
                PreferentialTreatment1 = 0
            End If
            Dim PreferentialTreatment2 As Integer
            If RadioButton14.Checked = True Then
                PreferentialTreatment2 = 1
            Else
                PreferentialTreatment2 = 0
            End If
            Dim PreferentialTreatment3 As Integer
            If RadioButton16.Checked = True Then
                PreferentialTreatment3 = 1
            Else
                PreferentialTreatment3 = 0
            End If
            Dim PreferentialTreatment4 As Integer
            If RadioButton18.Checked = True Then
                PreferentialTreatment4 = 1
            Else
                PreferentialTreatment4 = 0
            End If
            Dim PreferentialTreatment5 As Integer
            If RadioButton20.Checked = True Then
                PreferentialTreatment5 = 1
            Else
                PreferentialTreatment5 = 0
            End If

            ' FundCode is the form-level field that the grid dialogs also receive. Here it is
            ' refreshed from txtCode on every save and becomes the WHERE key of the UPDATE.
            FundCode = txtCode.Text.Trim

            'SEZIONE II
            Dim PortfolioLiquidityInDays0to1Rate As String
            ' The rates are kept as text so commas can be turned into dots and the text parsed
            ' later under en-US. Assigning the Integer -1 to one of these Strings stores the text
            ' "-1".
            Dim PortfolioLiquidityInDays2to7Rate As String
            Dim PortfolioLiquidityInDays8to30Rate As String
            Dim PortfolioLiquidityInDays31to90Rate As String
            Dim PortfolioLiquidityInDays91to180Rate As String
            Dim PortfolioLiquidityInDays181to365Rate As String
            Dim PortfolioLiquidityInDays365MoreRate As String
            Dim UnencumberedCash As Double
            Dim InvestorLiquidityInDays0to1Rate As String
            Dim InvestorLiquidityInDays2to7Rate As String
            Dim InvestorLiquidityInDays8to30Rate As String
            Dim InvestorLiquidityInDays31to90Rate As String
            Dim InvestorLiquidityInDays91to180Rate As String
            Dim InvestorLiquidityInDays181to365Rate As String
            Dim InvestorLiquidityInDays365MoreRate As String

            'PORTFOLIO LIQUIDITY
            If TextBox51.Text.Trim.Length = 0 And TextBox52.Text.Trim.Length = 0 And TextBox53.Text.Trim.Length = 0 And TextBox54.Text.Trim.Length = 0 And TextBox55.Text.Trim.Length = 0 And TextBox56.Text.Trim.Length = 0 And TextBox57.Text.Trim.Length = 0 And TextBox58.Text.Trim.Length = 0 Then
                ' When all eight portfolio boxes are empty the section counts as skipped. Every
                ' portfolio and investor rate and the unencumbered cash become -1, the investor
                ' boxes are not checked at all, and both sum checks are bypassed.
                PortfolioLiquidityInDays0to1Rate = -1
                PortfolioLiquidityInDays2to7Rate = -1
                PortfolioLiquidityInDays8to30Rate = -1
                PortfolioLiquidityInDays31to90Rate = -1
                PortfolioLiquidityInDays91to180Rate = -1
                PortfolioLiquidityInDays181to365Rate = -1
                PortfolioLiquidityInDays365MoreRate = -1
                UnencumberedCash = -1
                InvestorLiquidityInDays0to1Rate = -1
                InvestorLiquidityInDays2to7Rate = -1
                InvestorLiquidityInDays8to30Rate = -1
                InvestorLiquidityInDays31to90Rate = -1
                InvestorLiquidityInDays91to180Rate = -1
                InvestorLiquidityInDays181to365Rate = -1
                InvestorLiquidityInDays365MoreRate = -1
            Else
                ' Partial portfolio input is rejected: either all eight boxes are filled or none.
                If TextBox51.Text.Trim.Length = 0 Or TextBox52.Text.Trim.Length = 0 Or TextBox53.Text.Trim.Length = 0 Or TextBox54.Text.Trim.Length = 0 Or TextBox55.Text.Trim.Length = 0 Or TextBox56.Text.Trim.Length = 0 Or TextBox57.Text.Trim.Length = 0 Or TextBox58.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Portfolio Liquidity info.", MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    ' The boxes run in reverse: TextBox58 feeds the 0-1 day bucket and TextBox52
                    ' the over-365 bucket, while TextBox51 holds the cash amount.
                    PortfolioLiquidityInDays0to1Rate = TextBox58.Text.Trim.Replace(",", ".")
                    PortfolioLiquidityInDays2to7Rate = TextBox57.Text.Trim.Replace(",", ".")
                    PortfolioLiquidityInDays8to30Rate = TextBox56.Text.Trim.Replace(",", ".")
                    PortfolioLiquidityInDays31to90Rate = TextBox55.Text.Trim.Replace(",", ".")
                    PortfolioLiquidityInDays91to180Rate = TextBox54.Text.Trim.Replace(",", ".")
                    PortfolioLiquidityInDays181to365Rate = TextBox53.Text.Trim.Replace(",", ".")
                    PortfolioLiquidityInDays365MoreRate = TextBox52.Text.Trim.Replace(",", ".")

                    ' CDbl parses with the user's culture, because the en-US switch comes later.
                    ' CLng rounds to the nearest whole number with ties to even, so 1234.6 gives
                    ' 1235 and 1234.5 gives 1234, and \ 1 leaves the Long unchanged. Non-numeric
                    ' text throws and reaches the outermost Catch.
                    UnencumberedCash = CLng(CDbl(TextBox51.Text.Trim)) \ 1

                End If

                'INVESTOR LIQUIDITY
                If TextBox59.Text.Trim.Length = 0 Or TextBox60.Text.Trim.Length = 0 Or TextBox61.Text.Trim.Length = 0 Or TextBox63.Text.Trim.Length = 0 Or TextBox64.Text.Trim.Length = 0 Or TextBox65.Text.Trim.Length = 0 Or TextBox66.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Investor Liquidity info.", MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    InvestorLiquidityInDays0to1Rate = TextBox66.Text.Trim.Replace(",", ".")
                    InvestorLiquidityInDays2to7Rate = TextBox65.Text.Trim.Replace(",", ".")
                    InvestorLiquidityInDays8to30Rate = TextBox64.Text.Trim.Replace(",", ".")
                    InvestorLiquidityInDays31to90Rate = TextBox63.Text.Trim.Replace(",", ".")
                    InvestorLiquidityInDays91to180Rate = TextBox61.Text.Trim.Replace(",", ".")
                    InvestorLiquidityInDays181to365Rate = TextBox60.Text.Trim.Replace(",", ".")
                    InvestorLiquidityInDays365MoreRate = TextBox59.Text.Trim.Replace(",", ".")

                End If

                ' The culture is swapped to en-US so CDbl reads the dot produced by the comma
                ' replacement as the decimal separator. For example, "12,5" becomes "12.5", which
                ' parses as 12.5.
                Dim OldCulture As CultureInfo
                Try
                    OldCulture = Thread.CurrentThread.CurrentCulture
                    Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")

                    ' The sum, rounded to 6 decimals to drop binary rounding noise, must equal 100,
                    ' with no further tolerance, unlike the financing profile, which accepts 99 to
                    ' 101. A non-numeric rate makes CDbl throw and lands in the Catch below.
                    If Math.Round(CDbl(PortfolioLiquidityInDays0to1Rate) + CDbl(PortfolioLiquidityInDays2to7Rate) + CDbl(PortfolioLiquidityInDays8to30Rate) + CDbl(PortfolioLiquidityInDays31to90Rate) + CDbl(PortfolioLiquidityInDays91to180Rate) + CDbl(PortfolioLiquidityInDays181to365Rate) + CDbl(PortfolioLiquidityInDays365MoreRate), 6) <> 100 Then
                        MsgBox("The sum of Portfolio Liquidity should be 100%.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    If Math.Round(CDbl(InvestorLiquidityInDays0to1Rate) + CDbl(InvestorLiquidityInDays2to7Rate) + CDbl(InvestorLiquidityInDays8to30Rate) + CDbl(InvestorLiquidityInDays31to90Rate) + CDbl(InvestorLiquidityInDays91to180Rate) + CDbl(InvestorLiquidityInDays181to365Rate) + CDbl(InvestorLiquidityInDays365MoreRate), 6) <> 100 Then
                        MsgBox("The sum of Investor Liquidity should be 100%.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                Catch ex As Exception

                    MsgBox("Error validating parameters." & vbLf & ex.Message, MsgBoxStyle.Critical)
                    Exit Sub

                Finally
                    ' Finally puts the user's culture back on every exit path, including the Exit
                    ' Sub calls and exceptions. Later conversions such as the CInt calls in
                    ' section I.3 therefore parse with the user's culture again.
                    Thread.CurrentThread.CurrentCulture = OldCulture
                End Try
            End If

            'SEZIONE I.3
            Dim InvestorRedemptionFrequency As String = ""
            ' These defaults stay when withdrawal rights are off: -1 for both periods and an empty
            ' frequency, all written as they are.
            Dim InvestorRedemptionNoticePeriod As Integer = -1
            Dim InvestorRedemptionLockUpPeriod As Integer = -1
            Dim ProvideWithdrawalRightsFlag As Integer = 0
            ' Withdrawal rights make frequency, notice period and lock-up period all mandatory,
            ' and each is checked in turn.
            If RadioButton8.Checked = True Then
                ProvideWithdrawalRightsFlag = 1

                If ComboBox4.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Redemption Frequency.", MsgBoxStyle.Critical)
                    Exit Sub

                End If

                If TextBox67.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Notice Period.", MsgBoxStyle.Critical)
                    Exit Sub

                End If

                If TextBox62.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the LockUp Period.", MsgBoxStyle.Critical)
                    Exit Sub

                End If

                ' Only the first character of the combo text is stored. Two items sharing a first
                ' letter would therefore be saved identically.
                InvestorRedemptionFrequency = ComboBox4.Text.Trim.Substring(0, 1)
                ' CInt rounds any fractional input and throws on non-numeric text, which lands in
                ' the outermost Catch; \ 1 does not change the value.
                InvestorRedemptionNoticePeriod = CInt(TextBox67.Text.Trim) \ 1
                InvestorRedemptionLockUpPeriod = CInt(TextBox62.Text.Trim) \ 1
            Else
                ProvideWithdrawalRightsFlag = 0
            End If

            ' Side pocket, gates, dealing suspension and total arrangement rates follow one rule.
            ' An empty box gives -1, text that IsNumeric accepts under the user's culture is kept
            ' with commas turned into dots, and anything else stops the save.
            Dim SidePocketRate As String
            If TextBox75.Text.Trim.Length = 0 Then
                SidePocketRate = -1
            Else
                If IsNumeric(TextBox75.Text.Trim) Then
                    SidePocketRate = TextBox75.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the Side Pocket Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

            End If

            Dim GatesRate As String
            If TextBox74.Text.Trim.Length = 0 Then
                GatesRate = -1
            Else
                If IsNumeric(TextBox74.Text.Trim) Then
                    GatesRate = TextBox74.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the Gates Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

            End If

            Dim DealingSuspensionRate As String
            If TextBox73.Text.Trim.Length = 0 Then
                DealingSuspensionRate = -1
            Else
                If IsNumeric(TextBox73.Text.Trim) Then
                    DealingSuspensionRate = TextBox73.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the Dealing Suspension Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

            End If

            Dim TotalArrangementRate As String
            If TextBox68.Text.Trim.Length = 0 Then
                TotalArrangementRate = -1
            Else
                If IsNumeric(TextBox68.Text.Trim) Then
                    TotalArrangementRate = TextBox68.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the Total Arrangement Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

            End If


            ' The other-arrangement rate in TextBox72 is only read, and must be numeric, when a
            ' type is typed in TextBox69. With an empty type the rate is -1 whatever TextBox72
            ' holds.
            Dim OtherArrangementType As String = TextBox69.Text.Trim
            Dim OtherArrangementRate As String
            If TextBox69.Text.Trim.Length = 0 Then
                OtherArrangementRate = -1
            Else
                If IsNumeric(TextBox72.Text.Trim) Then
                    OtherArrangementRate = TextBox72.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the Other Arrangement Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

            End If

            'SEZIONE II.4
            Dim TotalFinancingInDays0to1Rate As String
            Dim TotalFinancingInDays2to7Rate As String
            Dim TotalFinancingInDays8to30Rate As String
            Dim TotalFinancingInDays31to90Rate As String
            Dim TotalFinancingInDays91to180Rate As String
            Dim TotalFinancingInDays181to365Rate As String
            Dim TotalFinancingInDays365MoreRate As String
            Dim TotalFinancingAmount As Double

            ' An empty financing amount skips the whole financing profile. The amount and all
            ' seven rates become -1 and the 99-101 check does not run.
            If TextBox77.Text.Trim.Length = 0 Then
                TotalFinancingAmount = -1

                TotalFinancingInDays0to1Rate = "-1"
                TotalFinancingInDays2to7Rate = "-1"
                TotalFinancingInDays8to30Rate = "-1"
                TotalFinancingInDays31to90Rate = "-1"
                TotalFinancingInDays91to180Rate = "-1"
                TotalFinancingInDays181to365Rate = "-1"
                TotalFinancingInDays365MoreRate = "-1"
            Else
                If IsNumeric(TextBox77.Text.Trim) Then
                    ' Rounded the same way as the unencumbered cash, for example 500.5 becomes 500
                    ' and 501.5 becomes 502.
                    TotalFinancingAmount = CLng(CDbl(TextBox77.Text.Trim)) \ 1
                Else
                    MsgBox("You have to specify the Available financing amount.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                ' Once an amount is given, all seven profile boxes are required.
                If TextBox70.Text.Trim.Length = 0 Or TextBox71.Text.Trim.Length = 0 Or TextBox76.Text.Trim.Length = 0 Or TextBox78.Text.Trim.Length = 0 Or TextBox79.Text.Trim.Length = 0 Or TextBox80.Text.Trim.Length = 0 Or TextBox81.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Financing Liquidity Profile info.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                ' Box-to-bucket mapping: 81 is 0-1 days, 80 is 2-7, 79 is 8-30, 78 is 31-90, 70 is
                ' 91-180, 71 is 181-365 and 76 is over 365.
                TotalFinancingInDays0to1Rate = TextBox81.Text.Trim.Replace(",", ".")
                TotalFinancingInDays2to7Rate = TextBox80.Text.Trim.Replace(",", ".")
                TotalFinancingInDays8to30Rate = TextBox79.Text.Trim.Replace(",", ".")
                TotalFinancingInDays31to90Rate = TextBox78.Text.Trim.Replace(",", ".")
                TotalFinancingInDays91to180Rate = TextBox70.Text.Trim.Replace(",", ".")
                TotalFinancingInDays181to365Rate = TextBox71.Text.Trim.Replace(",", ".")
                TotalFinancingInDays365MoreRate = TextBox76.Text.Trim.Replace(",", ".")


                Dim OldCulture2 As CultureInfo
                Try
                    OldCulture2 = Thread.CurrentThread.CurrentCulture
                    Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")

                    ' The unrounded sum passes anywhere from 99 to 101 inclusive. For example,
                    ' 33.3 three times plus zeros gives 99.9 and passes, while 98.9 is rejected.
                    Dim TotalFinancingRate As Double = CDbl(TotalFinancingInDays0to1Rate) + CDbl(TotalFinancingInDays2to7Rate) + CDbl(TotalFinancingInDays8to30Rate) + CDbl(TotalFinancingInDays31to90Rate) + CDbl(TotalFinancingInDays91to180Rate) + CDbl(TotalFinancingInDays181to365Rate) + CDbl(TotalFinancingInDays365MoreRate)
                    If TotalFinancingRate < 99 Or TotalFinancingRate > 101 Then
                        MsgBox("The sum of Financing Liquidity should be between 99 and 101%.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                Catch ex As Exception

                    MsgBox("Error validating parameters." & vbLf & ex.Message, MsgBoxStyle.Critical)
                    Exit Sub

                Finally
                    ' Restores the user's culture for the same reasons as the portfolio block
                    ' above.
                    Thread.CurrentThread.CurrentCulture = OldCulture2
                End Try

            End If

            ' A separate Try gives database failures their own title, distinct from the validation
            ' messages.
            Try
                Dim SQL As String
                ' Whole-number values and the 0/1 flags are concatenated into the text, while the
                ' rates, the frequency, the arrangement type and the fund code use ? placeholders.
                ' AIFSectionI3=1 marks the section as saved on every successful run.
                SQL = "UPDATE AIFs " & _
                    "SET [PortfolioLiquidityInDays0to1Rate]=?," & _
                          "[PortfolioLiquidityInDays2to7Rate]=?," & _
                          "[PortfolioLiquidityInDays8to30Rate]=?," & _
                          "[PortfolioLiquidityInDays31to90Rate]=?," & _
                          "[PortfolioLiquidityInDays91to180Rate]=?," & _
                          "[PortfolioLiquidityInDays181to365Rate]=?," & _
                          "[PortfolioLiquidityInDays365MoreRate]=?," & _
                          "[UnencumberedCash]=" & UnencumberedCash & "," & _
                          "[InvestorLiquidityInDays0to1Rate]=?," & _
                          "[InvestorLiquidityInDays2to7Rate]=?," & _
                          "[InvestorLiquidityInDays8to30Rate]=?," & _
                          "[InvestorLiquidityInDays31to90Rate]=?," & _
                          "[InvestorLiquidityInDays91to180Rate]=?," & _
                          "[InvestorLiquidityInDays181to365Rate]=?," & _
                          "[InvestorLiquidityInDays365MoreRate]=?," & _
                          "[ProvideWithdrawalRightsFlag]=" & ProvideWithdrawalRightsFlag & "," & _
                          "[InvestorRedemptionFrequency]=?," & _
                          "[InvestorRedemptionNoticePeriod]=" & InvestorRedemptionNoticePeriod & "," & _
                          "[InvestorRedemptionLockUpPeriod]=" & InvestorRedemptionLockUpPeriod & "," & _
                          "[SidePocketRate]=?," & _
                           "[GatesRate]=?," & _
                           "[DealingSuspensionRate]=?," & _
                           "[OtherArrangementRate]=?," & _
                            "[TotalArrangementRate]=?," & _
                            "[OtherArrangementType]=?," & _
                        "[InvestorPreferentialTreatmentFlag]=" & PreferentialTreatment1 & "," & _
                            "[DisclosureTermsPreferentialTreatmentFlag]=" & PreferentialTreatment2 & "," & _
                            "[LiquidityTermsPreferentialTreatmentFlag]=" & PreferentialTreatment3 & "," & _
                            "[FeeTermsPreferentialTreatmentFlag]=" & PreferentialTreatment4 & "," & _
                            "[OtherTermsPreferentialTreatmentFlag]=" & PreferentialTreatment5 & "," & _
                             "[TotalFinancingInDays0to1Rate]=?," & _
                          "[TotalFinancingInDays2to7Rate]=?," & _
                          "[TotalFinancingInDays8to30Rate]=?," & _
                          "[TotalFinancingInDays31to90Rate]=?," & _
                          "[TotalFinancingInDays91to180Rate]=?," & _
                          "[TotalFinancingInDays181to365Rate]=?," & _
                          "[TotalFinancingInDays365MoreRate]=?," & _
                            "[TotalFinancingAmount]=" & TotalFinancingAmount & "," & _
                            "[AIFSectionI3]=1" & _
                     " WHERE AIFcode=?;"
                ' Runs on the form's shared objConn connection.
                Dim objCmd As New OleDbCommand(SQL, objConn)
                ' OleDb binds ? placeholders by position, and the "?" names are ignored. These 29
                ' AddWithValue calls must keep exactly the order of the ? marks in the SQL: 7
                ' portfolio, 7 investor, frequency, 5 arrangement rates, arrangement type, 7
                ' financing, and fund code. Every rate goes through ToRate, while the frequency
                ' and the type are passed as plain text.
                objCmd.Parameters.AddWithValue("?", ToRate(PortfolioLiquidityInDays0to1Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(PortfolioLiquidityInDays2to7Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(PortfolioLiquidityInDays8to30Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(PortfolioLiquidityInDays31to90Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(PortfolioLiquidityInDays91to180Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(PortfolioLiquidityInDays181to365Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(PortfolioLiquidityInDays365MoreRate))
                objCmd.Parameters.AddWithValue("?", ToRate(InvestorLiquidityInDays0to1Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(InvestorLiquidityInDays2to7Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(InvestorLiquidityInDays8to30Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(InvestorLiquidityInDays31to90Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(InvestorLiquidityInDays91to180Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(InvestorLiquidityInDays181to365Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(InvestorLiquidityInDays365MoreRate))
                objCmd.Parameters.AddWithValue("?", InvestorRedemptionFrequency)
                objCmd.Parameters.AddWithValue("?", ToRate(SidePocketRate))
                objCmd.Parameters.AddWithValue("?", ToRate(GatesRate))
                objCmd.Parameters.AddWithValue("?", ToRate(DealingSuspensionRate))
                objCmd.Parameters.AddWithValue("?", ToRate(OtherArrangementRate))
                objCmd.Parameters.AddWithValue("?", ToRate(TotalArrangementRate))
                objCmd.Parameters.AddWithValue("?", OtherArrangementType)
                objCmd.Parameters.AddWithValue("?", ToRate(TotalFinancingInDays0to1Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(TotalFinancingInDays2to7Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(TotalFinancingInDays8to30Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(TotalFinancingInDays31to90Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(TotalFinancingInDays91to180Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(TotalFinancingInDays181to365Rate))
                objCmd.Parameters.AddWithValue("?", ToRate(TotalFinancingInDays365MoreRate))
                ' The last parameter fills the WHERE AIFcode condition.
                objCmd.Parameters.AddWithValue("?", FundCode)
                objCmd.ExecuteNonQuery()

                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try

        Catch ex As Exception
            ' Conversion errors outside the culture-switched blocks end up here, from the cash,
            ' amount and period fields, with a plain OK box.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

#End Region

#Region "Sezione 3.8"

    ''' <summary>
    ''' Acts only on a left click on a data row; RowIndex is -1 for the header. Column 6 edits and
    ''' column 7 deletes, and other columns do nothing. The columns are chosen by index, so
    ''' reordering the grid's columns changes which action fires.
    ''' </summary>
    Private Sub GridRiskCCP_CellMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridRiskCCP.CellMouseDown
        Try
            Dim RecNum As Integer
            If e.RowIndex >= 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Select Case e.ColumnIndex
                        Case 6

                            'edit
                            RecNum = CInt(GridRiskCCP.Rows(e.RowIndex).Cells("RiskCCPRanking").Value)
                            Dim frmNewRiskCCP As New frmRiskCCP(False, RecNum, FundCode)
                            ' The dialog fields are prefilled from the clicked row's cells before
                            ' it is shown.
                            frmNewRiskCCP.ComboBox2.Text = CStr(RecNum)
                            frmNewRiskCCP.TextBox3.Text = CStr(GridRiskCCP.Rows(e.RowIndex).Cells("RiskCCPValue").Value)
                            frmNewRiskCCP.txtName.Text = CStr(GridRiskCCP.Rows(e.RowIndex).Cells("RiskCCPName").Value)
                            frmNewRiskCCP.txtBIC.Text = CStr(GridRiskCCP.Rows(e.RowIndex).Cells("RiskCCPBIC").Value)
                            frmNewRiskCCP.txtLEI.Text = CStr(GridRiskCCP.Rows(e.RowIndex).Cells("RiskCCPLEI").Value)
                            ' The grid is reloaded only when the dialog returns OK, and the dialog
                            ' is disposed either way.
                            If frmNewRiskCCP.ShowDialog = Windows.Forms.DialogResult.OK Then
                                'reload grid page
                                ReloadRiskCCP()
                            End If
                            frmNewRiskCCP.Dispose()

                        Case 7

                            'delete
                            If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Ok Then
                                Try
                                    RecNum = CInt(GridRiskCCP.Rows(e.RowIndex).Cells("RiskCCPRanking").Value)
                                    Dim SQL As String = "UPDATE AIFCCPExposures" & _
                                                        " SET [CCPExposureFlag]=0," & _
                                                        "[CCPExposureValue]=0," & _
                                                        "[CCPIdentificationEntityName]=''," & _
                                                        "[EntityIdentificationBIC]=''," & _
                                                        "[EntityIdentificationLEI]=''" & _
                                                        " WHERE Ranking =" & RecNum & " AND AIFcode=?;"
                                    Dim objCmd As New OleDbCommand(SQL, objConn)
                                    objCmd.Parameters.AddWithValue("?", FundCode)
                                    objCmd.ExecuteNonQuery()

                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                                End Try

                                ' The reload sits outside the inner Try, so it also runs when the
                                ' update failed.
                                ReloadRiskCCP()
                            End If
                        Case Else

                    End Select
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the CCP grid, but with column 3 for edit and column 4 for delete, keyed by
    ''' the RiskGroupsID cell.
    ''' </summary>
    Private Sub GridRiskGroups_CellMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridRiskGroups.CellMouseDown
        Try
            Dim RecNum As Integer
            If e.RowIndex >= 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Select Case e.ColumnIndex
                        Case 3

                            'edit
                            RecNum = CInt(GridRiskGroups.Rows(e.RowIndex).Cells("RiskGroupsID").Value)
                            Dim frmNewRiskInv As New frmRiskGroups(False, RecNum, FundCode)
                            ' Only the type and rate are prefilled; the record number travels
                            ' through the constructor.
                            frmNewRiskInv.ComboBox4.Text = CStr(GridRiskGroups.Rows(e.RowIndex).Cells("RiskGroupsType").Value)
                            frmNewRiskInv.TextBox3.Text = CStr(GridRiskGroups.Rows(e.RowIndex).Cells("RiskGroupsRate").Value)

                            If frmNewRiskInv.ShowDialog = Windows.Forms.DialogResult.OK Then
                                'reload grid page
                                ReloadRiskGroups()
                            End If
                            frmNewRiskInv.Dispose()

                        Case 4

                            'delete
                            If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Ok Then
                                Try
                                    RecNum = CInt(GridRiskGroups.Rows(e.RowIndex).Cells("RiskGroupsID").Value)
                                    ' This is a real DELETE, matched on AIFRecordNumber alone with
                                    ' no fund-code condition.
                                    Dim SQL As String = "DELETE * FROM AIFInvestorGroups WHERE AIFRecordNumber=" & RecNum & ";"
                                    Dim objCmd As New OleDbCommand(SQL, objConn)
                                    objCmd.ExecuteNonQuery()

                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                                End Try

                                ' BeginInvoke queues the reload on the form's message loop, so the
                                ' grid is rebuilt after this CellMouseDown handler returns rather
                                ' than inside it. It runs even when the delete failed.
                                BeginInvoke(New MethodInvoker(AddressOf ReloadRiskGroups))
                            End If
                        Case Else

                    End Select
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Try
            ' FundCode can still be empty if the section has not been saved yet, so it is taken
            ' from txtCode. An already set FundCode is kept even if txtCode has since changed.
            If FundCode.Length = 0 Then
                FundCode = txtCode.Text.Trim
            End If

            ' True and 0 open the dialog for a new record with no record number, unlike the edit
            ' path, which passes False and the row's ID.
            Dim frmNewRiskGroups As New frmRiskGroups(True, 0, FundCode)
            ' Reloads the groups grid only when the dialog reports OK; the dialog is disposed in
            ' both cases.
            If frmNewRiskGroups.ShowDialog = Windows.Forms.DialogResult.OK Then
                'reload grid page
                ReloadRiskGroups()
            End If
            frmNewRiskGroups.Dispose()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try

    End Sub

#End Region


End Class
