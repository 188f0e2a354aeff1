Imports Crystal_Report
Imports System.Data.OleDb

Partial Public Class frmFund
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills the edit form from the AIFs row whose AIFcode equals FundCode, then refreshes every
    ''' detail list. Controls are only ever assigned here, never cleared. A null column, a -1 value
    ''' or a missing row leaves a control showing whatever it held before the call. Any exception
    ''' stops loading where it occurs, is shown in a message box and is not rethrown, so the caller
    ''' sees no difference between a failed load and a good one.
    ''' </summary>
    Private Sub LoadDataFund()

        ' One Try covers the query, every control assignment and all twenty detail reloads, so the
        ' first exception from any of them ends the whole method at that point. Assignments made
        ' before it are not undone, and the reloads after it do not run.
        Try

            ' Apart from what the reload calls do, the only state outside this method that it
            ' reads is objConn and FundCode. The only such state it writes, besides the controls,
            ' is the form-level AIFContentType.
            Dim da As OleDbDataAdapter
            ' dt receives every row that matches the code, not only the first. The whole result
            ' set is therefore held in memory, even though the loop below reads a single row.
            Dim dt As DataTable
            Dim Command As OleDbCommand
            ' row2 is declared here rather than in the For Each header. It is reused as the loop's
            ' control variable and still refers to the loaded row after Exit For, although nothing
            ' after the loop reads it.
            Dim row2 As DataRow


            ' A fresh table is created on each call. Fill appends rows to a table that already has
            ' some, so reusing a table across loads would let older rows sit ahead of the current
            ' fund's row.
            dt = New DataTable
            ' SELECT * means every column read below by name must exist in AIFs. Reading a column
            ' the table lacks through row2.Item throws ArgumentException, which ends the load in
            ' the Catch.
            Command = New OleDb.OleDbCommand("SELECT * FROM AIFs WHERE AIFcode=?", objConn)
            ' OleDb binds parameters by position, not by name, so this value fills the single ? in
            ' the query and the name given here plays no part in matching. Appending "" turns a
            ' FundCode of Nothing into an empty string, so the parameter always carries a string
            ' value.
            Command.Parameters.AddWithValue("@AIFcode", FundCode & "")
            ' Text is already the default command type. The statement is plain SQL with one
            ' positional placeholder, and it is not a stored procedure name.
            Command.CommandType = CommandType.Text


            ' The adapter takes Command as its SelectCommand. Its Fill therefore runs exactly the
            ' parameterised query built above against objConn.
            da = New OleDb.OleDbDataAdapter(Command)
            ' AddWithKey copies the table's primary key into dt's schema along with the columns.
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            ' Fill opens objConn itself when the connection is closed and closes it again
            ' afterwards. A connection that is already open is left open. A failure to connect or
            ' a bad column name in the SQL surfaces here and goes straight to the Catch.
            da.Fill(dt)

            ' Only the local reference is cleared. The adapter still holds the command as its
            ' SelectCommand, and dt already contains the results, so nothing below needs Command
            ' again.
            Command = Nothing

            ' With no matching row nothing in the form is touched, yet the detail lists below are
            ' still reloaded.
            If dt.Rows.Count > 0 Then


                ' Only the first row is used. Exit For at the end of the body stops after it, so
                ' any further rows with the same AIFcode are ignored.
                For Each row2 In dt.Rows


                    ' The ToString.Trim pattern maps a null column to an empty string, because
                    ' DBNull.ToString returns one. Direct assignments instead convert implicitly,
                    ' and DBNull does not convert to String, which is why most of them are wrapped
                    ' in IsDBNull.
                    ComboBox16.Text = row2.Item("AIFFilingType").ToString.Trim
                    ' This column is assigned directly, so it must be non-null for the load to
                    ' continue. A DBNull here cannot become combo text, and the resulting
                    ' exception skips every field after it and all the reloads.
                    ComboBox8.Text = row2.Item("AIFContentType")
                    ' The form-level AIFContentType is set from the row, not read back from
                    ' ComboBox8. It therefore holds the stored value whatever the combo ends up
                    ' showing.
                    AIFContentType = row2.Item("AIFContentType")
                    ' A null date leaves the picker on its previous value, since nothing resets it
                    ' here.
                    If Not IsDBNull(row2.Item("ReportingPeriodStartDate")) Then
                        ' The stored value is converted implicitly to the picker's Value type. A
                        ' value the picker cannot take raises an exception that ends the load, and
                        ' every field below it then keeps its old contents.
                        DtPicker1.Value = row2.Item("ReportingPeriodStartDate")
                    Else
                    End If

                    If Not IsDBNull(row2.Item("ReportingPeriodEndDate")) Then
                        ' The start and end dates are loaded independently. Nothing here checks
                        ' that the end date falls on or after the start date, so whatever pair is
                        ' stored is shown as it is.
                        DtPicker3.Value = row2.Item("ReportingPeriodEndDate")
                    Else

                    End If
                    If Not IsDBNull(row2.Item("ReportingPeriodYear")) Then
                        ' The year is guarded by IsDBNull because it is assigned directly. A
                        ' numeric year is converted to its digit string by the implicit
                        ' conversion, with no thousands separator added.
                        ComboBox5.Text = row2.Item("ReportingPeriodYear")
                    End If


                    ' A null period type gives an empty string, so ComboBox9 is cleared to blank
                    ' text rather than keeping its previous value. The same holds for every
                    ' ToString.Trim field in this method.
                    ComboBox9.Text = row2.Item("ReportingPeriodType").ToString.Trim
                    ' Frequency code and quarter use ToString.Trim and are cleared on null. The
                    ' contents code between them is guarded instead, so a null contents code
                    ' leaves ComboBox10 unchanged.
                    ComboBox11.Text = row2.Item("AIFReportingObligationChangeFrequencyCode").ToString.Trim

                    If Not IsDBNull(row2.Item("AIFReportingObligationChangeContentsCode")) Then
                        ' This assignment is direct, so it sits inside the IsDBNull test. Without
                        ' that test, a null contents code would throw and end the load.
                        ComboBox10.Text = row2.Item("AIFReportingObligationChangeContentsCode")
                    Else

                    End If

                    ' Trailing spaces, such as those from a fixed-width text column, are removed
                    ' before display, so the combo text matches the bare quarter code.
                    ComboBox12.Text = row2.Item("AIFReportingObligationChangeQuarter").ToString.Trim

                    ' All flag columns follow one rule. 0 checks the first button of the pair and
                    ' any other value, -1 included, checks the second. A null checks the same
                    ' button as 0, except for AIFEEAFlag below.
                    If Not IsDBNull(row2.Item("AIFLastReportingFlag")) Then


                        ' The IsDBNull test has to come first. A late-bound comparison of DBNull
                        ' with 0 throws InvalidCastException rather than yielding False.
                        If row2.Item("AIFLastReportingFlag") = 0 Then
                            ' Only the chosen button is set. RadioButton4 is not set to False
                            ' here; it is unchecked only through standard radio behaviour, when it
                            ' shares a container with RadioButton3 and AutoCheck is on.
                            RadioButton3.Checked = True

                        Else
                            ' Any non-zero value lands here, for example 1, 2 or -1. If the column
                            ' is a Yes/No type, a stored True compares as -1 in Visual Basic and
                            ' so also checks RadioButton4.
                            RadioButton4.Checked = True

                        End If

                    Else
                        ' A null flag checks the same button as 0. After a load, one of the pair
                        ' is therefore set whatever the column holds.
                        RadioButton3.Checked = True
                    End If


                    ' The fund name is trimmed on both sides. A name stored with padding appears
                    ' without it, and a null name clears txtName.
                    txtName.Text = row2.Item("AIFName").ToString.Trim


                    ' Unlike the other flags, a null AIFEEAFlag checks RadioButton10, the same
                    ' button as a non-zero value, not the button used for 0.
                    If Not IsDBNull(row2.Item("AIFEEAFlag")) Then
                        ' Traced cases for this flag: 0 checks RadioButton9, 1 or -1 checks
                        ' RadioButton10, and a null also checks RadioButton10.
                        If row2.Item("AIFEEAFlag") = 0 Then
                            RadioButton9.Checked = True

                        Else
                            RadioButton10.Checked = True
                        End If
                    Else

                        RadioButton10.Checked = True

                    End If


                    ' Like AIFContentType, the reporting code is assigned without a null guard. A
                    ' null value therefore throws here and skips all of the remaining fields.
                    ComboBox6.Text = row2.Item("AIFReportingCode")
                    ' A null domicile gives an empty TextBox1, because ToString of DBNull is
                    ' empty.
                    TextBox1.Text = row2.Item("AIFDomicile").ToString.Trim


                    If Not IsDBNull(row2.Item("AIFInceptionDate")) Then
                        ' The inception date follows the same rule as the reporting period
                        ' pickers. A null date leaves DtPicker2 on its earlier value.
                        DtPicker2.Value = row2.Item("AIFInceptionDate")
                    Else
                    End If

                    If Not IsDBNull(row2.Item("AIFNoReportingFlag")) Then
                        If row2.Item("AIFNoReportingFlag") = 0 Then
                            ' No-reporting flag: 0 or null checks RadioButton23, and any other
                            ' value checks RadioButton24.
                            RadioButton23.Checked = True

                        Else
                            RadioButton24.Checked = True
                        End If
                    Else

                        RadioButton23.Checked = True

                    End If


                    ' The seven identifier boxes are each overwritten on every load. A null
                    ' identifier becomes an empty box, so identifiers from an earlier fund do not
                    ' remain, unlike the guarded numeric boxes.
                    txtLEI.Text = row2.Item("AIFIdentifierLEI").ToString.Trim
                    txtISIN.Text = row2.Item("AIFIdentifierISIN").ToString.Trim
                    TextBox3.Text = row2.Item("AIFIdentifierCUSIP").ToString.Trim
                    TextBox2.Text = row2.Item("AIFIdentifierSEDOL").ToString.Trim
                    TextBox5.Text = row2.Item("AIFIdentifierTicker").ToString.Trim
                    TextBox4.Text = row2.Item("AIFIdentifierRIC").ToString.Trim
                    TextBox7.Text = row2.Item("AIFIdentifierECB").ToString.Trim

                    ' The two old NCA fields follow the identifier rule. Each is trimmed, and each
                    ' is emptied when the column is null.
                    TextBox6.Text = row2.Item("OldAIFIdentifierNCACode").ToString.Trim
                    TextBox47.Text = row2.Item("OldAIFIdentifierNCACountryCode").ToString.Trim


                    If Not IsDBNull(row2.Item("ShareClassFlag")) Then
                        If row2.Item("ShareClassFlag") = 0 Then
                            ' Share class flag: 0 or null checks RadioButton1, and any other value
                            ' checks RadioButton2.
                            RadioButton1.Checked = True

                        Else

                            RadioButton2.Checked = True
                        End If
                    Else
                        RadioButton1.Checked = True
                    End If

                    ' A null master status gives an empty combo text. Assigning Text this way does
                    ' not by itself select a matching list item unless the combo's text matches
                    ' one.
                    ComboBox7.Text = row2.Item("MasterAIFStatus").ToString.Trim


                    If Not IsDBNull(row2.Item("AIFBaseCurrencyDescriptionAUMAmountInBaseCurrency")) Then
                        ' "#,###,###,##0" rounds to whole units and groups thousands with the
                        ' current culture's separator. For example, 1234567.6 becomes "1,234,568"
                        ' in an English culture, and 0 becomes "0" because of the final 0
                        ' placeholder.
                        TextBox41.Text = Format(row2.Item("AIFBaseCurrencyDescriptionAUMAmountInBaseCurrency"), "#,###,###,##0")
                    Else
                    End If

                    ' TextBox40 must be assigned before the currency test that follows. That test
                    ' reads the box, not the column, so moving this assignment below it would test
                    ' whatever the box held earlier.
                    TextBox40.Text = row2.Item("AIFBaseCurrencyDescriptionBaseCurrency").ToString.Trim

                    ' The FX fields are read only for a non-blank base currency other than EUR.
                    ' The test trims and upper-cases, so " eur" counts as EUR. For EUR or a blank
                    ' currency, TextBox42, ComboBox1 and TextBox43 are left as they were.
                    If TextBox40.Text.Trim.Length > 0 Then
                        ' Traced cases: "USD" reads the FX fields, " eur " skips them, and an
                        ' empty or all-space currency never reaches this test because of the
                        ' length check above.
                        If TextBox40.Text.ToUpper.Trim <> "EUR" Then
                            If Not IsDBNull(row2.Item("AIFBaseCurrencyDescriptionFXEURRate")) Then

                                ' Assigning a number to Text converts it with the current culture,
                                ' so 1.0834 shows as "1,0834" under a culture that uses a decimal
                                ' comma. The same applies to every rate shown below.
                                TextBox42.Text = row2.Item("AIFBaseCurrencyDescriptionFXEURRate")
                            Else

                            End If

                            ' The reference rate type is loaded even when the FX rate itself is
                            ' null, and a null type clears ComboBox1.
                            ComboBox1.Text = row2.Item("AIFBaseCurrencyDescriptionFXEURReferenceRateType").ToString.Trim

                            ' Only the exact code "OTH", trimmed and case-sensitive, brings in the
                            ' free-text reference rate description. Any other type leaves
                            ' TextBox43 unchanged.
                            If row2.Item("AIFBaseCurrencyDescriptionFXEURReferenceRateType").ToString.Trim = "OTH" Then
                                ' A null description clears TextBox43 only when the type is "OTH".
                                ' For every other type, including a null type, TextBox43 is not
                                ' touched.
                                TextBox43.Text = row2.Item("AIFBaseCurrencyDescriptionFXEUROtherReferenceRateDescription").ToString.Trim
                            End If
                        End If
                    End If


                    If Not IsDBNull(row2.Item("AIFNetAssetValue")) Then
                        ' Same whole-unit format as the AUM amount above, so any fractional part
                        ' of the NAV is rounded away on display.
                        TextBox8.Text = Format(row2.Item("AIFNetAssetValue"), "#,###,###,##0")
                    Else

                    End If

                    ' The three funding source countries are trimmed, and each is emptied when its
                    ' column is null.
                    TextBox9.Text = row2.Item("FirstFundingSourceCountry").ToString.Trim
                    TextBox10.Text = row2.Item("SecondFundingSourceCountry").ToString.Trim
                    TextBox11.Text = row2.Item("ThirdFundingSourceCountry").ToString.Trim

                    ' A null predominant type gives empty combo text.
                    ComboBox2.Text = row2.Item("PredominantAIFType").ToString.Trim


                    ' In this and most numeric columns below, -1 marks a figure with no value, and
                    ' the box is then left untouched rather than showing -1. Both tests are
                    ' needed, because the outer one keeps DBNull out of the numeric comparison.
                    If Not IsDBNull(row2.Item("HFTTransactionNumber")) Then
                        ' row2.Item returns Object, so this comparison is late-bound and numeric.
                        ' A stored -1.0 is equal to -1 and is skipped, while -0.5 or 0 is not
                        ' skipped.
                        If row2.Item("HFTTransactionNumber") <> -1 Then
                            ' Traced cases: 12345 is shown as "12,345", 0 as "0", and -1 is never
                            ' formatted because the test above skips it.
                            TextBox12.Text = Format(row2.Item("HFTTransactionNumber"), "#,###,###,##0")
                        End If
                    Else

                    End If


                    If Not IsDBNull(row2.Item("HFTBuySellMarketValue")) Then
                        If row2.Item("HFTBuySellMarketValue") <> -1 Then
                            ' The market value gets the same whole-unit format. For example,
                            ' 9876543.21 shows as "9,876,544" in an English culture.
                            TextBox13.Text = Format(row2.Item("HFTBuySellMarketValue"), "#,###,###,##0")
                        End If
                    End If


                    ' The regional NAV rates have only a null check. Any stored number, -1
                    ' included, is shown as it is.
                    If Not IsDBNull(row2.Item("AfricaNAVRate")) Then
                        ' A rate of 12.5 shows as "12.5", or as "12,5" under a decimal-comma
                        ' culture, with no rounding and no thousands grouping applied.
                        TextBox14.Text = row2.Item("AfricaNAVRate")
                    End If

                    If Not IsDBNull(row2.Item("AsiaPacificNAVRate")) Then
                        TextBox15.Text = row2.Item("AsiaPacificNAVRate")
                    End If

                    If Not IsDBNull(row2.Item("EuropeNAVRate")) Then
                        TextBox16.Text = row2.Item("EuropeNAVRate")
                    End If
                    If Not IsDBNull(row2.Item("EEANAVRate")) Then
                        TextBox17.Text = row2.Item("EEANAVRate")
                    End If
                    If Not IsDBNull(row2.Item("MiddleEastNAVRate")) Then
                        TextBox18.Text = row2.Item("MiddleEastNAVRate")
                    End If
                    If Not IsDBNull(row2.Item("NorthAmericaNAVRate")) Then
                        TextBox19.Text = row2.Item("NorthAmericaNAVRate")
                    End If
                    If Not IsDBNull(row2.Item("SouthAmericaNAVRate")) Then
                        TextBox20.Text = row2.Item("SouthAmericaNAVRate")
                    End If
                    If Not IsDBNull(row2.Item("SupraNationalNAVRate")) Then
                        TextBox21.Text = row2.Item("SupraNationalNAVRate")
                    End If

                    ' Unlike the NAV rates above, the AUM rates skip -1. Each region's AUM box is
                    ' its NAV box plus eight, from Africa (TextBox14 and TextBox22) through
                    ' Supra-national (TextBox21 and TextBox29).
                    If Not IsDBNull(row2.Item("AfricaAUMRate")) Then
                        If row2.Item("AfricaAUMRate") <> -1 Then
                            TextBox22.Text = row2.Item("AfricaAUMRate")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("AsiaPacificAUMRate")) Then
                        If row2.Item("AsiaPacificAUMRate") <> -1 Then
                            TextBox23.Text = row2.Item("AsiaPacificAUMRate")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("EuropeAUMRate")) Then
                        If row2.Item("EuropeAUMRate") <> -1 Then
                            TextBox24.Text = row2.Item("EuropeAUMRate")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("EEAAUMRate")) Then
                        If row2.Item("EEAAUMRate") <> -1 Then
                            TextBox25.Text = row2.Item("EEAAUMRate")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("MiddleEastAUMRate")) Then
                        If row2.Item("MiddleEastAUMRate") <> -1 Then
                            TextBox26.Text = row2.Item("MiddleEastAUMRate")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("NorthAmericaAUMRate")) Then
                        If row2.Item("NorthAmericaAUMRate") <> -1 Then
                            TextBox27.Text = row2.Item("NorthAmericaAUMRate")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("SouthAmericaAUMRate")) Then
                        If row2.Item("SouthAmericaAUMRate") <> -1 Then
                            TextBox28.Text = row2.Item("SouthAmericaAUMRate")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("SupraNationalAUMRate")) Then
                        If row2.Item("SupraNationalAUMRate") <> -1 Then
                            TextBox29.Text = row2.Item("SupraNationalAUMRate")
                        End If
                    End If

                    ' A null typical position size gives empty combo text.
                    ComboBox3.Text = row2.Item("TypicalPositionSize").ToString.Trim
                    ' The three investor concentration rates check only for null. A stored -1 is
                    ' shown as "-1", unlike the -1 handling used for most of the rates around
                    ' them.
                    If Not IsDBNull(row2.Item("MainBeneficialOwnersRate")) Then
                        TextBox48.Text = row2.Item("MainBeneficialOwnersRate")
                    End If
                    If Not IsDBNull(row2.Item("ProfessionalInvestorConcentrationRate")) Then
                        TextBox49.Text = row2.Item("ProfessionalInvestorConcentrationRate")
                    End If
                    If Not IsDBNull(row2.Item("RetailInvestorConcentrationRate")) Then
                        TextBox50.Text = row2.Item("RetailInvestorConcentrationRate")
                    End If

                    ' Here -1 is shown as the text "NA" instead of being skipped. Any other value
                    ' is shown as stored.
                    If Not IsDBNull(row2.Item("AnnualInvestmentReturnRate")) Then
                        ' Traced cases: -1 shows "NA", 0 shows "0", and 7.25 shows "7.25" in an
                        ' English culture.
                        If row2.Item("AnnualInvestmentReturnRate") = -1 Then
                            TextBox30.Text = "NA"
                        Else
                            TextBox30.Text = row2.Item("AnnualInvestmentReturnRate")
                        End If
                    End If

                    ' The six traded and cleared derivative rates go to TextBox31 through
                    ' TextBox36 in the order read, and the three repo rates continue in TextBox37
                    ' through TextBox39.
                    If Not IsDBNull(row2.Item("TradedSecuritiesRegulatedMarketRate")) Then
                        If row2.Item("TradedSecuritiesRegulatedMarketRate") <> -1 Then
                            TextBox31.Text = row2.Item("TradedSecuritiesRegulatedMarketRate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("TradedSecuritiesOTCRate")) Then
                        If row2.Item("TradedSecuritiesOTCRate") <> -1 Then
                            TextBox32.Text = row2.Item("TradedSecuritiesOTCRate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("TradedDerivativesRegulatedMarketRate")) Then
                        If row2.Item("TradedDerivativesRegulatedMarketRate") <> -1 Then
                            TextBox33.Text = row2.Item("TradedDerivativesRegulatedMarketRate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("TradedDerivativesOTCRate")) Then
                        If row2.Item("TradedDerivativesOTCRate") <> -1 Then
                            TextBox34.Text = row2.Item("TradedDerivativesOTCRate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("ClearedDerivativesRateCCPRate")) Then
                        If row2.Item("ClearedDerivativesRateCCPRate") <> -1 Then
                            TextBox35.Text = row2.Item("ClearedDerivativesRateCCPRate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("ClearedDerivativesRateBilateralClearingRate")) Then
                        If row2.Item("ClearedDerivativesRateBilateralClearingRate") <> -1 Then
                            TextBox36.Text = row2.Item("ClearedDerivativesRateBilateralClearingRate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("ClearedReposRateCCPRate")) Then
                        If row2.Item("ClearedReposRateCCPRate") <> -1 Then
                            TextBox37.Text = row2.Item("ClearedReposRateCCPRate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("ClearedReposRateBilateralClearingRate")) Then
                        If row2.Item("ClearedReposRateBilateralClearingRate") <> -1 Then
                            TextBox38.Text = row2.Item("ClearedReposRateBilateralClearingRate")
                        End If

                    End If

                    If Not IsDBNull(row2.Item("ClearedReposRateTriPartyRepoClearingRate")) Then
                        If row2.Item("ClearedReposRateTriPartyRepoClearingRate") <> -1 Then
                            TextBox39.Text = row2.Item("ClearedReposRateTriPartyRepoClearingRate")
                        End If

                    End If

                    ' The three collateral amounts fill TextBox44 through TextBox46. They are
                    ' shown unformatted, so a large cash amount appears without thousands
                    ' separators, unlike the AUM and NAV amounts.
                    If Not IsDBNull(row2.Item("AllCounterpartyCollateralCash")) Then
                        If row2.Item("AllCounterpartyCollateralCash") <> -1 Then
                            TextBox44.Text = row2.Item("AllCounterpartyCollateralCash")
                        End If

                    End If

                    If Not IsDBNull(row2.Item("AllCounterpartyCollateralSecurities")) Then
                        If row2.Item("AllCounterpartyCollateralSecurities") <> -1 Then
                            TextBox45.Text = row2.Item("AllCounterpartyCollateralSecurities")
                        End If

                    End If

                    If Not IsDBNull(row2.Item("AllCounterpartyOtherCollateralPosted")) Then
                        If row2.Item("AllCounterpartyOtherCollateralPosted") <> -1 Then
                            TextBox46.Text = row2.Item("AllCounterpartyOtherCollateralPosted")
                        End If

                    End If

                    ' CCP clearing flag: 0 or null checks RadioButton5, and any other value checks
                    ' RadioButton6.
                    If Not IsDBNull(row2.Item("ClearTransactionsThroughCCPFlag")) Then
                        If row2.Item("ClearTransactionsThroughCCPFlag") = 0 Then
                            RadioButton5.Checked = True
                        Else
                            RadioButton6.Checked = True
                        End If
                    Else
                        RadioButton5.Checked = True
                    End If


                    ' Portfolio liquidity buckets run from TextBox58 for 0 to 1 days down to
                    ' TextBox52 for over 365 days. Box numbers fall as the periods lengthen.
                    If Not IsDBNull(row2.Item("PortfolioLiquidityInDays0to1Rate")) Then
                        ' For example, the 31 to 90 day rate goes to TextBox55, which is three
                        ' boxes below TextBox58, matching its place as the fourth bucket.
                        If row2.Item("PortfolioLiquidityInDays0to1Rate") <> -1 Then
                            TextBox58.Text = row2.Item("PortfolioLiquidityInDays0to1Rate")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("PortfolioLiquidityInDays2to7Rate")) Then
                        If row2.Item("PortfolioLiquidityInDays2to7Rate") <> -1 Then
                            TextBox57.Text = row2.Item("PortfolioLiquidityInDays2to7Rate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("PortfolioLiquidityInDays8to30Rate")) Then
                        If row2.Item("PortfolioLiquidityInDays8to30Rate") <> -1 Then
                            TextBox56.Text = row2.Item("PortfolioLiquidityInDays8to30Rate")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("PortfolioLiquidityInDays31to90Rate")) Then
                        If row2.Item("PortfolioLiquidityInDays31to90Rate") <> -1 Then
                            TextBox55.Text = row2.Item("PortfolioLiquidityInDays31to90Rate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("PortfolioLiquidityInDays91to180Rate")) Then
                        If row2.Item("PortfolioLiquidityInDays91to180Rate") <> -1 Then
                            TextBox54.Text = row2.Item("PortfolioLiquidityInDays91to180Rate")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("PortfolioLiquidityInDays181to365Rate")) Then
                        If row2.Item("PortfolioLiquidityInDays181to365Rate") <> -1 Then
                            TextBox53.Text = row2.Item("PortfolioLiquidityInDays181to365Rate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("PortfolioLiquidityInDays365MoreRate")) Then
                        If row2.Item("PortfolioLiquidityInDays365MoreRate") <> -1 Then
                            TextBox52.Text = row2.Item("PortfolioLiquidityInDays365MoreRate")
                        End If
                    End If


                    ' The unencumbered cash amount goes to TextBox51, which is the box numbered
                    ' just below the last portfolio liquidity bucket.
                    If Not IsDBNull(row2.Item("UnencumberedCash")) Then
                        If row2.Item("UnencumberedCash") <> -1 Then
                            TextBox51.Text = row2.Item("UnencumberedCash")
                        End If
                    End If

                    ' Investor liquidity buckets run from TextBox66 down to TextBox59 but skip
                    ' TextBox62, which holds the redemption lock-up period below.
                    If Not IsDBNull(row2.Item("InvestorLiquidityInDays0to1Rate")) Then
                        ' The mapping is TextBox66, 65, 64 and 63 for the first four buckets, then
                        ' TextBox61, 60 and 59 for the last three.
                        If row2.Item("InvestorLiquidityInDays0to1Rate") <> -1 Then
                            TextBox66.Text = row2.Item("InvestorLiquidityInDays0to1Rate")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("InvestorLiquidityInDays2to7Rate")) Then
                        If row2.Item("InvestorLiquidityInDays2to7Rate") <> -1 Then
                            TextBox65.Text = row2.Item("InvestorLiquidityInDays2to7Rate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("InvestorLiquidityInDays8to30Rate")) Then
                        If row2.Item("InvestorLiquidityInDays8to30Rate") <> -1 Then
                            TextBox64.Text = row2.Item("InvestorLiquidityInDays8to30Rate")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("InvestorLiquidityInDays31to90Rate")) Then
                        If row2.Item("InvestorLiquidityInDays31to90Rate") <> -1 Then
                            TextBox63.Text = row2.Item("InvestorLiquidityInDays31to90Rate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("InvestorLiquidityInDays91to180Rate")) Then
                        If row2.Item("InvestorLiquidityInDays91to180Rate") <> -1 Then
                            TextBox61.Text = row2.Item("InvestorLiquidityInDays91to180Rate")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("InvestorLiquidityInDays181to365Rate")) Then
                        If row2.Item("InvestorLiquidityInDays181to365Rate") <> -1 Then
                            TextBox60.Text = row2.Item("InvestorLiquidityInDays181to365Rate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("InvestorLiquidityInDays365MoreRate")) Then
                        If row2.Item("InvestorLiquidityInDays365MoreRate") <> -1 Then
                            TextBox59.Text = row2.Item("InvestorLiquidityInDays365MoreRate")
                        End If
                    End If


                    ' Redemption frequency, notice period and lock-up period are loaded only when
                    ' withdrawal rights are flagged non-zero. With a 0 or null flag those three
                    ' controls keep their previous contents.
                    If Not IsDBNull(row2.Item("ProvideWithdrawalRightsFlag")) Then
                        ' The non-zero branch checks RadioButton8 and then loads the three
                        ' redemption fields. The zero branch only checks RadioButton7.
                        If row2.Item("ProvideWithdrawalRightsFlag") = 0 Then
                            RadioButton7.Checked = True
                        Else
                            RadioButton8.Checked = True
                            ' ToString.Trim makes a null frequency an empty string, while the two
                            ' periods below need IsDBNull because they are assigned directly.
                            ComboBox4.Text = row2.Item("InvestorRedemptionFrequency").ToString.Trim
                            ' The notice period is copied as stored, with no unit or formatting
                            ' added.
                            If Not IsDBNull(row2.Item("InvestorRedemptionNoticePeriod")) Then
                                TextBox67.Text = row2.Item("InvestorRedemptionNoticePeriod")
                            End If

                            If Not IsDBNull(row2.Item("InvestorRedemptionLockUpPeriod")) Then
                                ' The lock-up period is written into TextBox62, the gap in the
                                ' investor liquidity numbering.
                                TextBox62.Text = row2.Item("InvestorRedemptionLockUpPeriod")
                            End If

                        End If
                    Else
                        RadioButton7.Checked = True
                    End If

                    ' The four arrangement rates fill TextBox75 down to TextBox72 in the order
                    ' side pocket, gates, dealing suspension, other, and each one skips -1.
                    If Not IsDBNull(row2.Item("SidePocketRate")) Then
                        If row2.Item("SidePocketRate") <> -1 Then
                            TextBox75.Text = row2.Item("SidePocketRate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("GatesRate")) Then
                        If row2.Item("GatesRate") <> -1 Then
                            TextBox74.Text = row2.Item("GatesRate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("DealingSuspensionRate")) Then
                        If row2.Item("DealingSuspensionRate") <> -1 Then
                            TextBox73.Text = row2.Item("DealingSuspensionRate")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("OtherArrangementRate")) Then
                        If row2.Item("OtherArrangementRate") <> -1 Then
                            TextBox72.Text = row2.Item("OtherArrangementRate")
                        End If
                    End If

                    ' The total arrangement rate is shown as stored, not summed from the four
                    ' arrangement rates above, so the form may show a total that differs from
                    ' their sum.
                    If Not IsDBNull(row2.Item("TotalArrangementRate")) Then
                        If row2.Item("TotalArrangementRate") <> -1 Then
                            ' A total of -1 leaves TextBox68 unchanged, even when some of the four
                            ' separate rates were shown.
                            TextBox68.Text = row2.Item("TotalArrangementRate")
                        End If
                    End If

                    ' The other-arrangement description is loaded regardless of whether
                    ' OtherArrangementRate was present.
                    TextBox69.Text = row2.Item("OtherArrangementType").ToString.Trim

                    ' The five preferential treatment flags use pairs RadioButton11 and 12 through
                    ' RadioButton19 and 20. For each pair, 0 or null checks the lower number and
                    ' any other value checks the higher one.
                    If Not IsDBNull(row2.Item("InvestorPreferentialTreatmentFlag")) Then
                        If row2.Item("InvestorPreferentialTreatmentFlag") = 0 Then
                            RadioButton11.Checked = True
                        Else
                            RadioButton12.Checked = True
                        End If
                    Else
                        RadioButton11.Checked = True
                    End If

                    If Not IsDBNull(row2.Item("DisclosureTermsPreferentialTreatmentFlag")) Then
                        If row2.Item("DisclosureTermsPreferentialTreatmentFlag") = 0 Then
                            RadioButton13.Checked = True
                        Else
                            RadioButton14.Checked = True
                        End If
                    Else
                        RadioButton13.Checked = True
                    End If

                    If Not IsDBNull(row2.Item("LiquidityTermsPreferentialTreatmentFlag")) Then
                        If row2.Item("LiquidityTermsPreferentialTreatmentFlag") = 0 Then
                            RadioButton15.Checked = True
                        Else
                            RadioButton16.Checked = True
                        End If
                    Else
                        RadioButton15.Checked = True
                    End If
                    If Not IsDBNull(row2.Item("FeeTermsPreferentialTreatmentFlag")) Then
                        If row2.Item("FeeTermsPreferentialTreatmentFlag") = 0 Then
                            RadioButton17.Checked = True
                        Else
                            RadioButton18.Checked = True
                        End If
                    Else
                        RadioButton17.Checked = True
                    End If


                    If Not IsDBNull(row2.Item("OtherTermsPreferentialTreatmentFlag")) Then
                        If row2.Item("OtherTermsPreferentialTreatmentFlag") = 0 Then
                            RadioButton19.Checked = True
                        Else
                            RadioButton20.Checked = True
                        End If
                    Else
                        RadioButton19.Checked = True
                    End If


                    ' AndAlso short-circuits, so the -1 test never sees DBNull. The seven
                    ' maturity-bucket rates are read only when a total financing amount is
                    ' present, and they carry no -1 check of their own. Their boxes do not follow
                    ' bucket order: TextBox81 holds 0 to 1 days, then 80, 79, 78, 70, 71 and
                    ' TextBox76 holds over 365 days.
                    If Not IsDBNull(row2.Item("TotalFinancingAmount")) AndAlso row2.Item("TotalFinancingAmount") <> -1 Then
                        ' Traced cases: a null or -1 total leaves TextBox77 and all seven bucket
                        ' boxes unchanged, while a total of 0 passes the test and loads the
                        ' buckets.
                        TextBox77.Text = row2.Item("TotalFinancingAmount")

                        If Not IsDBNull(row2.Item("TotalFinancingInDays0to1Rate")) Then
                            ' A bucket rate of -1 stored under a present total is shown as "-1",
                            ' since these reads test only for null.
                            TextBox81.Text = row2.Item("TotalFinancingInDays0to1Rate")
                        End If

                        If Not IsDBNull(row2.Item("TotalFinancingInDays2to7Rate")) Then
                            TextBox80.Text = row2.Item("TotalFinancingInDays2to7Rate")
                        End If

                        If Not IsDBNull(row2.Item("TotalFinancingInDays8to30Rate")) Then
                            TextBox79.Text = row2.Item("TotalFinancingInDays8to30Rate")
                        End If

                        If Not IsDBNull(row2.Item("TotalFinancingInDays31to90Rate")) Then
                            TextBox78.Text = row2.Item("TotalFinancingInDays31to90Rate")
                        End If

                        If Not IsDBNull(row2.Item("TotalFinancingInDays91to180Rate")) Then
                            TextBox70.Text = row2.Item("TotalFinancingInDays91to180Rate")
                        End If

                        If Not IsDBNull(row2.Item("TotalFinancingInDays181to365Rate")) Then
                            TextBox71.Text = row2.Item("TotalFinancingInDays181to365Rate")
                        End If

                        If Not IsDBNull(row2.Item("TotalFinancingInDays365MoreRate")) Then
                            TextBox76.Text = row2.Item("TotalFinancingInDays365MoreRate")
                        End If

                    End If

                    ' The open positions count is shown unformatted, and it is skipped when null
                    ' or -1.
                    If Not IsDBNull(row2.Item("TotalOpenPositions")) AndAlso row2.Item("TotalOpenPositions") <> -1 Then
                        TextBox82.Text = row2.Item("TotalOpenPositions")
                    End If

                    ' Month boxes run backwards, with TextBox94 holding January and TextBox83
                    ' December. The net, NAV, subscription and redemption rows below follow the
                    ' same pattern: they run from TextBox106, 118, 130 and 142 down to 95, 107,
                    ' 119 and 131.
                    If Not IsDBNull(row2.Item("GrossRateJanuary")) Then
                        If row2.Item("GrossRateJanuary") <> -1 Then
                            ' The box for any month is the row's first box minus the month number
                            ' plus one. For example, June in the gross row is 94 - 6 + 1 = 89,
                            ' matching TextBox89.
                            TextBox94.Text = row2.Item("GrossRateJanuary")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("GrossRateFebruary")) Then
                        If row2.Item("GrossRateFebruary") <> -1 Then
                            TextBox93.Text = row2.Item("GrossRateFebruary")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("GrossRateMarch")) Then
                        If row2.Item("GrossRateMarch") <> -1 Then
                            TextBox92.Text = row2.Item("GrossRateMarch")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("GrossRateApril")) Then
                        If row2.Item("GrossRateApril") <> -1 Then
                            TextBox91.Text = row2.Item("GrossRateApril")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("GrossRateMay")) Then
                        If row2.Item("GrossRateMay") <> -1 Then
                            TextBox90.Text = row2.Item("GrossRateMay")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("GrossRateJune")) Then
                        If row2.Item("GrossRateJune") <> -1 Then
                            TextBox89.Text = row2.Item("GrossRateJune")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("GrossRateJuly")) Then
                        If row2.Item("GrossRateJuly") <> -1 Then
                            TextBox88.Text = row2.Item("GrossRateJuly")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("GrossRateAugust")) Then
                        If row2.Item("GrossRateAugust") <> -1 Then
                            TextBox87.Text = row2.Item("GrossRateAugust")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("GrossRateSeptember")) Then
                        If row2.Item("GrossRateSeptember") <> -1 Then
                            TextBox86.Text = row2.Item("GrossRateSeptember")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("GrossRateOctober")) Then
                        If row2.Item("GrossRateOctober") <> -1 Then
                            TextBox85.Text = row2.Item("GrossRateOctober")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("GrossRateNovember")) Then
                        If row2.Item("GrossRateNovember") <> -1 Then
                            TextBox84.Text = row2.Item("GrossRateNovember")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("GrossRateDecember")) Then
                        If row2.Item("GrossRateDecember") <> -1 Then
                            TextBox83.Text = row2.Item("GrossRateDecember")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NetRateJanuary")) Then
                        If row2.Item("NetRateJanuary") <> -1 Then
                            ' In the net row, March lands in TextBox104, which is 106 - 3 + 1.
                            TextBox106.Text = row2.Item("NetRateJanuary")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("NetRateFebruary")) Then
                        If row2.Item("NetRateFebruary") <> -1 Then
                            TextBox105.Text = row2.Item("NetRateFebruary")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NetRateMarch")) Then
                        If row2.Item("NetRateMarch") <> -1 Then
                            TextBox104.Text = row2.Item("NetRateMarch")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("NetRateApril")) Then
                        If row2.Item("NetRateApril") <> -1 Then
                            TextBox103.Text = row2.Item("NetRateApril")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NetRateMay")) Then
                        If row2.Item("NetRateMay") <> -1 Then
                            TextBox102.Text = row2.Item("NetRateMay")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NetRateJune")) Then
                        If row2.Item("NetRateJune") <> -1 Then
                            TextBox101.Text = row2.Item("NetRateJune")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("NetRateJuly")) Then
                        If row2.Item("NetRateJuly") <> -1 Then
                            TextBox100.Text = row2.Item("NetRateJuly")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NetRateAugust")) Then
                        If row2.Item("NetRateAugust") <> -1 Then
                            TextBox99.Text = row2.Item("NetRateAugust")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NetRateSeptember")) Then
                        If row2.Item("NetRateSeptember") <> -1 Then
                            TextBox98.Text = row2.Item("NetRateSeptember")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("NetRateOctober")) Then
                        If row2.Item("NetRateOctober") <> -1 Then
                            TextBox97.Text = row2.Item("NetRateOctober")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NetRateNovember")) Then
                        If row2.Item("NetRateNovember") <> -1 Then
                            TextBox96.Text = row2.Item("NetRateNovember")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NetRateDecember")) Then
                        If row2.Item("NetRateDecember") <> -1 Then
                            TextBox95.Text = row2.Item("NetRateDecember")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NAVRateJanuary")) Then
                        If row2.Item("NAVRateJanuary") <> -1 Then
                            ' The NAV row covers TextBox118 for January down to TextBox107 for
                            ' December.
                            TextBox118.Text = row2.Item("NAVRateJanuary")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NAVRateFebruary")) Then
                        If row2.Item("NAVRateFebruary") <> -1 Then
                            TextBox117.Text = row2.Item("NAVRateFebruary")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NAVRateMarch")) Then
                        If row2.Item("NAVRateMarch") <> -1 Then
                            TextBox116.Text = row2.Item("NAVRateMarch")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NAVRateApril")) Then
                        If row2.Item("NAVRateApril") <> -1 Then
                            TextBox115.Text = row2.Item("NAVRateApril")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("NAVRateMay")) Then
                        If row2.Item("NAVRateMay") <> -1 Then
                            TextBox114.Text = row2.Item("NAVRateMay")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("NAVRateJune")) Then
                        If row2.Item("NAVRateJune") <> -1 Then
                            TextBox113.Text = row2.Item("NAVRateJune")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NAVRateJuly")) Then
                        If row2.Item("NAVRateJuly") <> -1 Then
                            TextBox112.Text = row2.Item("NAVRateJuly")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("NAVRateAugust")) Then
                        If row2.Item("NAVRateAugust") <> -1 Then
                            TextBox111.Text = row2.Item("NAVRateAugust")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NAVRateSeptember")) Then
                        If row2.Item("NAVRateSeptember") <> -1 Then
                            TextBox110.Text = row2.Item("NAVRateSeptember")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("NAVRateOctober")) Then
                        If row2.Item("NAVRateOctober") <> -1 Then
                            TextBox109.Text = row2.Item("NAVRateOctober")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NAVRateNovember")) Then
                        If row2.Item("NAVRateNovember") <> -1 Then
                            TextBox108.Text = row2.Item("NAVRateNovember")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("NAVRateDecember")) Then
                        If row2.Item("NAVRateDecember") <> -1 Then
                            TextBox107.Text = row2.Item("NAVRateDecember")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("SUBJanuary")) Then
                        If row2.Item("SUBJanuary") <> -1 Then
                            ' The subscription row covers TextBox130 for January down to
                            ' TextBox119 for December, and each month skips a null or -1.
                            TextBox130.Text = row2.Item("SUBJanuary")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("SUBFebruary")) Then
                        If row2.Item("SUBFebruary") <> -1 Then
                            TextBox129.Text = row2.Item("SUBFebruary")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("SUBMarch")) Then
                        If row2.Item("SUBMarch") <> -1 Then
                            TextBox128.Text = row2.Item("SUBMarch")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("SUBApril")) Then
                        If row2.Item("SUBApril") <> -1 Then
                            TextBox127.Text = row2.Item("SUBApril")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("SUBMay")) Then
                        If row2.Item("SUBMay") <> -1 Then
                            TextBox126.Text = row2.Item("SUBMay")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("SUBJune")) Then
                        If row2.Item("SUBJune") <> -1 Then
                            TextBox125.Text = row2.Item("SUBJune")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("SUBJuly")) Then
                        If row2.Item("SUBJuly") <> -1 Then
                            TextBox124.Text = row2.Item("SUBJuly")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("SUBAugust")) Then
                        If row2.Item("SUBAugust") <> -1 Then
                            TextBox123.Text = row2.Item("SUBAugust")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("SUBSeptember")) Then
                        If row2.Item("SUBSeptember") <> -1 Then
                            TextBox122.Text = row2.Item("SUBSeptember")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("SUBOctober")) Then
                        If row2.Item("SUBOctober") <> -1 Then
                            TextBox121.Text = row2.Item("SUBOctober")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("SUBNovember")) Then
                        If row2.Item("SUBNovember") <> -1 Then
                            TextBox120.Text = row2.Item("SUBNovember")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("SUBDecember")) Then
                        If row2.Item("SUBDecember") <> -1 Then
                            TextBox119.Text = row2.Item("SUBDecember")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("REDJanuary")) Then
                        If row2.Item("REDJanuary") <> -1 Then
                            ' The redemption row covers TextBox142 for January down to TextBox131
                            ' for December, so it ends just below the stress test boxes.
                            TextBox142.Text = row2.Item("REDJanuary")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("REDFebruary")) Then
                        If row2.Item("REDFebruary") <> -1 Then
                            TextBox141.Text = row2.Item("REDFebruary")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("REDMarch")) Then
                        If row2.Item("REDMarch") <> -1 Then
                            TextBox140.Text = row2.Item("REDMarch")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("REDApril")) Then
                        If row2.Item("REDApril") <> -1 Then
                            TextBox139.Text = row2.Item("REDApril")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("REDMay")) Then
                        If row2.Item("REDMay") <> -1 Then
                            TextBox138.Text = row2.Item("REDMay")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("REDJune")) Then
                        If row2.Item("REDJune") <> -1 Then
                            TextBox137.Text = row2.Item("REDJune")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("REDJuly")) Then
                        If row2.Item("REDJuly") <> -1 Then
                            TextBox136.Text = row2.Item("REDJuly")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("REDAugust")) Then
                        If row2.Item("REDAugust") <> -1 Then
                            TextBox135.Text = row2.Item("REDAugust")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("REDSeptember")) Then
                        If row2.Item("REDSeptember") <> -1 Then
                            TextBox134.Text = row2.Item("REDSeptember")
                        End If
                    End If
                    If Not IsDBNull(row2.Item("REDOctober")) Then
                        If row2.Item("REDOctober") <> -1 Then
                            TextBox133.Text = row2.Item("REDOctober")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("REDNovember")) Then
                        If row2.Item("REDNovember") <> -1 Then
                            TextBox132.Text = row2.Item("REDNovember")
                        End If
                    End If

                    If Not IsDBNull(row2.Item("REDDecember")) Then
                        If row2.Item("REDDecember") <> -1 Then
                            TextBox131.Text = row2.Item("REDDecember")
                        End If
                    End If

                    ' The two stress test results are free text, trimmed, and cleared when null.
                    TextBox143.Text = row2.Item("StressTestsResultArticle15").ToString.Trim
                    TextBox144.Text = row2.Item("StressTestsResultArticle16").ToString.Trim

                    ' The rehypothecated rate is read only when the rehypothecation flag is
                    ' non-zero. With a 0 or null flag TextBox145 keeps its previous text.
                    If Not IsDBNull(row2.Item("AllCounterpartyCollateralRehypothecationFlag")) Then
                        ' Rehypothecation flag: 0 or null checks RadioButton21, and any other
                        ' value checks RadioButton22.
                        If row2.Item("AllCounterpartyCollateralRehypothecationFlag") = 0 Then
                            RadioButton21.Checked = True
                        Else
                            RadioButton22.Checked = True

                            ' AndAlso keeps DBNull out of the -1 comparison here as well.
                            If Not IsDBNull(row2.Item("AllCounterpartyCollateralRehypothecatedRate")) AndAlso row2.Item("AllCounterpartyCollateralRehypothecatedRate") <> -1 Then
                                ' The rate is copied unformatted. With a non-zero flag, a rate
                                ' that is null or -1 still leaves TextBox145 unchanged.
                                TextBox145.Text = row2.Item("AllCounterpartyCollateralRehypothecatedRate")
                            End If
                        End If
                    Else
                        RadioButton21.Checked = True


                    End If


                    ' Borrowing and exposure amounts are skipped when null or -1. Their boxes are
                    ' not numbered in field order, so check each pairing before moving one.
                    If Not IsDBNull(row2.Item("UnsecuredBorrowingAmount")) AndAlso row2.Item("UnsecuredBorrowingAmount") <> -1 Then
                        ' The mapping runs as follows: unsecured borrowing goes to TextBox151,
                        ' prime brokerage to 150, reverse repo to 147, other secured borrowing to
                        ' 146, exchange-traded exposure to 149, OTC to 148 and short positions to
                        ' 152.
                        TextBox151.Text = row2.Item("UnsecuredBorrowingAmount")
                    End If

                    If Not IsDBNull(row2.Item("SecuredBorrowingPrimeBrokerageAmount")) AndAlso row2.Item("SecuredBorrowingPrimeBrokerageAmount") <> -1 Then
                        TextBox150.Text = row2.Item("SecuredBorrowingPrimeBrokerageAmount")
                    End If

                    If Not IsDBNull(row2.Item("SecuredBorrowingReverseRepoAmount")) AndAlso row2.Item("SecuredBorrowingReverseRepoAmount") <> -1 Then
                        TextBox147.Text = row2.Item("SecuredBorrowingReverseRepoAmount")
                    End If

                    If Not IsDBNull(row2.Item("SecuredBorrowingOtherAmount")) AndAlso row2.Item("SecuredBorrowingOtherAmount") <> -1 Then
                        TextBox146.Text = row2.Item("SecuredBorrowingOtherAmount")
                    End If

                    If Not IsDBNull(row2.Item("ExchangedTradedDerivativesExposureValue")) AndAlso row2.Item("ExchangedTradedDerivativesExposureValue") <> -1 Then
                        TextBox149.Text = row2.Item("ExchangedTradedDerivativesExposureValue")
                    End If

                    If Not IsDBNull(row2.Item("OTCDerivativesAmount")) AndAlso row2.Item("OTCDerivativesAmount") <> -1 Then
                        TextBox148.Text = row2.Item("OTCDerivativesAmount")
                    End If

                    If Not IsDBNull(row2.Item("ShortPositionBorrowedSecuritiesValue")) AndAlso row2.Item("ShortPositionBorrowedSecuritiesValue") <> -1 Then
                        TextBox152.Text = row2.Item("ShortPositionBorrowedSecuritiesValue")
                    End If

                    ' The gross and commitment method rates have only a null check. Any stored
                    ' number, -1 included, is shown as it is.
                    If Not IsDBNull(row2.Item("GrossMethodRate")) Then
                        ' Either rate may be shown as "-1", because a stored -1 passes the null
                        ' check alone.
                        TextBox153.Text = row2.Item("GrossMethodRate")
                    End If

                    If Not IsDBNull(row2.Item("CommitmentMethodRate")) Then
                        TextBox154.Text = row2.Item("CommitmentMethodRate")
                    End If

                    ' Execution reaches this exit only after every column above was read without
                    ' an exception. It is the single exit from the loop after its first pass.
                    Exit For

                Next

            End If

            ' The detail lists are reloaded after the main row whether or not a row was found. An
            ' exception above skips all of them, and one inside a reload skips those after it.
            ReloadAssumptions()
            ' These calls run one after another on the calling thread, and none is passed
            ' FundCode. Any filtering by fund that they do must come from state they read
            ' themselves.
            ReloadClasses()

            ' The reload order is fixed by the order of these statements. If one reload depends on
            ' data prepared by an earlier one, moving a call can change what it shows.
            ReloadMasterFeeder()
            ReloadBrokers()
            ReloadInstrumentsAIF()
            ReloadPrincipalExposures()
            ReloadPortfolioConcentrations()
            ReloadPrincipalMarketsAIF()
            ReloadStrategies()
            ReloadIndAssetTypeExposures()
            ReloadIndAssetTypeTurnovers()
            ReloadIndCurrencyExposures()
            ReloadIndInfluence()
            ReloadRiskMarket()
            ReloadRiskFCE()
            ReloadRiskCFE()
            ReloadRiskCCP()
            ReloadRiskGroups()
            ReloadLevStructures()
            ' This is the last reload. Returning from it means the whole load finished without an
            ' exception, and control goes past the Catch.
            ReloadLevSources()

        Catch ex As Exception
            ' ex.ToString shows the exception type, message and stack trace. Controls set before
            ' the failure keep their new values, so the form can hold a mix of this fund's data
            ' and earlier contents.
            MsgBox(ex.ToString)

        End Try


    End Sub


End Class
