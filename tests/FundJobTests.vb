''' <summary>
''' The fund window's Update buttons: each saves what was typed, shows it again when the fund is
''' opened anew, and refuses a mistake that its code checks for.
''' </summary>
Public Class FundJobTests

    ''' <summary>
    ''' Messages are compared as exact strings, so this text must match the save confirmation
    ''' character for character.
    ''' </summary>
    Private Const Saved As String = "Database succesfully updated."
    ''' <summary>
    ''' Holds the main form that is currently open. Reopen replaces it with a new instance, so
    ''' CloseAll and a later Reopen always close the one that is actually showing.
    ''' </summary>
    Private main As frmAIFM

    ''' <summary>Starts on a fresh database, saves the AIFM header and creates fund AIF7.</summary>
    Private Function OpenNewFund() As frmFund
        ' The main form is started and the header saved before NewFund, which gets main and the
        ' code AIF7 that every later query and Reopen use.
        main = OpenMain()
        SaveHeader(main)
        Dim fund = NewFund(main, "AIF7")
        ' Setup must give exactly the header message and then Saved, in that order. Clearing
        ' afterwards means each test's Messages assertions count only what the test itself
        ' triggers.
        Assert.Equal({"AIFMD details succesfully updated in database.", Saved}, Messages)
        Messages.Clear()
        Return fund
    End Function

    ''' <summary>Closes the fund and restarts the program, then opens AIF7 as EDIT does.</summary>
    Private Function Reopen(ByVal fund As frmFund) As frmFund
        ' The fund form closes before the main form, and the database is kept rather than started
        ' afresh. The new frmFund for AIF7 is built from what was stored, so anything asserted
        ' after Reopen has gone through storage and not through the old form's controls.
        fund.Close()
        main.Close()
        main = OpenMain(fresh:=False)
        fund = New frmFund(False, "AIF7", "Q1")
        fund.Show()
        Return fund
    End Function

    ''' <summary>
    ''' Closes in the same order as Reopen, fund first, so the main form is the last one open.
    ''' </summary>
    Private Sub CloseAll(ByVal fund As frmFund)
        fund.Close()
        main.Close()
    End Sub

    ''' <summary>Queues an edit dialog: fill sets its controls, then its OK button is clicked.</summary>
    Private Shared Sub Dialog(Of T As Form)(ByVal fill As Action(Of T))
        ' The handler is queued through Answer before the click that opens the dialog. The cast to
        ' T throws if a different form arrives, and the (0) index throws if the form has no cmdOK,
        ' so T must be the dialog that the next click shows. A form still visible after OK is
        ' closed here, so no dialog stays open past its handler.
        Answer(Sub(f)
                   fill(CType(f, T))
                   CType(f.Controls.Find("cmdOK", True)(0), Button).PerformClick()
                   If f.Visible Then f.Close()
               End Sub)
    End Sub

    ''' <summary>Selects the list entry that starts with the given code, as a user picks it.</summary>
    Private Shared Sub Pick(ByVal combo As ComboBox, ByVal code As String)
        ' Matching the code plus a following space stops a short code from selecting a longer code
        ' that begins with it. With no match FindIndex gives -1, and setting SelectedIndex to -1
        ' clears the selection instead of throwing. Items are read with CStr, so each must convert
        ' to a string.
        combo.SelectedIndex = combo.Items.Cast(Of Object).ToList().FindIndex(Function(i) CStr(i).StartsWith(code & " "))
    End Sub

    ''' <summary>
    ''' Builds the control name from the number, so 16 gives "TextBox16", and searches nested
    ''' containers too. A number with no such box makes the (0) index throw.
    ''' </summary>
    Private Shared Function Box(ByVal fund As frmFund, ByVal number As Integer) As TextBox
        Return CType(fund.Controls.Find("TextBox" & number, True)(0), TextBox)
    End Function

    ''' <summary>
    ''' numbers(i) gets values(i), so the value list must be at least as long as the number list or
    ''' the loop throws; surplus values are ignored. Values go in as typed text, so a decimal comma
    ''' such as "40,5" reaches the form unchanged.
    ''' </summary>
    Private Shared Sub Fill(ByVal fund As frmFund, ByVal numbers() As Integer, ByVal ParamArray values() As String)
        For i = 0 To numbers.Length - 1
            Box(fund, numbers(i)).Text = values(i)
        Next
    End Sub

    ''' <summary>
    ''' Results come back in the order the numbers are given, not in box order, so they can be
    ''' compared with an array written in the same order as a Fill call.
    ''' </summary>
    Private Shared Function Texts(ByVal fund As frmFund, ByVal ParamArray numbers() As Integer) As String()
        Return numbers.Select(Function(n) Box(fund, n).Text).ToArray()
    End Function

    ''' <summary>
    ''' Counts only AIF7's rows through the ? parameter. The table name is joined into the SQL text,
    ''' so it must be a real table that has an AIFcode column.
    ''' </summary>
    Private Shared Function Count(ByVal table As String) As Integer
        Return Query("SELECT * FROM " & table & " WHERE AIFcode=?", "AIF7").Rows.Count
    End Function

    <Fact>
    Public Sub HeaderCreatesTheFundWithItsRankingRowsSavesItAgainAndRefusesAnEmptyName()
        ' The first save succeeds. The second, with an empty name, is refused and leaves the saved
        ' name in place, as Reopen shows.
        Dim fund = OpenNewFund()
        fund.txtName.Text = "Fund Renamed"
        fund.ComboBox6.SelectedIndex = 2
        Click(fund.cmdOK)
        fund.txtName.Text = ""
        Click(fund.cmdOK)
        Assert.Equal({Saved, "You have to specify the AIF Name."}, Messages)
        ' Each ranking table gets a fixed number of rows for the new fund, asserted in the order
        ' of the names. The counterparty table's 10 matches the five rows of GridRiskFCE plus the
        ' five of GridRiskCFE, and the CCP table's 3 matches GridRiskCCP's three rows.
        Dim counts = {"AIFMainInstrumentsTraded", "AIFPrincipalExposures", "AIFPortfolioConcentrations", "AIFPrincipalMarket",
                      "AIFCounterPartyExposures", "AIFCCPExposures", "AIFBorrowingSource"}.Select(Function(t) Count(t))
        Assert.Equal({5, 10, 5, 3, 10, 3, 5}, counts)
        Assert.Equal(1, Count("AIFs"))

        fund = Reopen(fund)
        Assert.Equal("AIF7", fund.txtCode.Text)
        Assert.Equal("Fund Renamed", fund.txtName.Text)
        ' Index 2 was chosen, and that third entry reads back as the text "3".
        Assert.Equal("3", fund.ComboBox6.Text)
        ' This test sets none of these four values, so they come from the setup in OpenNewFund.
        Assert.Equal("CY", fund.TextBox1.Text)
        Assert.Equal(New Date(2020, 5, 1), fund.DtPicker2.Value.Date)
        Assert.Equal(New Date(2024, 3, 31), fund.DtPicker3.Value.Date)
        ' Distinct yielding one value means every instrument row carries the same type.
        Assert.Equal({"NTA_NTA_NOTA"}, Cells(fund.GridInstruments, "InstType").Distinct())
        Assert.Equal(5, fund.GridRiskFCE.Rows.Count)
        ' Saving a fund that already exists updates it: AIFs still has one row and the
        ' counterparty table still has ten.
        Click(fund.cmdOK)
        Assert.Equal({Saved}, Messages)
        Assert.Equal(1, Count("AIFs"))
        Assert.Equal(10, Count("AIFCounterPartyExposures"))
        CloseAll(fund)
    End Sub

    <Fact>
    Public Sub HeaderRefusesAReportingCodeTheAifmCodeExcludesAndAChangeWithoutQuarter()
        Dim fund = OpenNewFund()
        ' Index 0 gives code "1", since index i reads back as i+1. The message shows it is barred
        ' while the AIFM code is not 1.
        fund.ComboBox6.SelectedIndex = 0
        Click(fund.cmdOK)
        fund.ComboBox6.SelectedIndex = 1
        ' Choosing the change "YQ" without a quarter is refused. The save goes through only after
        ' ComboBox10 and the quarter in ComboBox12 are picked as well.
        Pick(fund.ComboBox11, "YQ")
        Click(fund.cmdOK)
        Pick(fund.ComboBox10, "2")
        Pick(fund.ComboBox12, "Q2:")
        Click(fund.cmdOK)
        Assert.Equal({"The AIFM Reporting Code is not 1. The AIF Reporting Code cannot be 1.",
                      "You have to specify the Reporting Obligation Change quarter.", Saved}, Messages)

        fund = Reopen(fund)
        ' ComboBox12 was picked by its "Q2: " entry but shows only "Q2" once reopened.
        Assert.Equal({"2", "2", "YQ", "Q2"}, {fund.ComboBox6.Text, fund.ComboBox10.Text, fund.ComboBox11.Text, fund.ComboBox12.Text})
        CloseAll(fund)
    End Sub

    <Fact>
    Public Sub IdentificationUpdateSavesCodesStatusAndFlagAndRefusesAShortIsin()
        Dim fund = OpenNewFund()
        fund.txtLEI.Text = "529900T8BM49AURSDO55"
        fund.txtISIN.Text = "CY0001234567"
        fund.TextBox7.Text = "ECB00000000000000001"
        fund.TextBox47.Text = "DE"
        fund.TextBox6.Text = "NCA42"
        fund.ComboBox7.SelectedIndex = 1
        fund.RadioButton2.Checked = True
        ' The first click saves the 12-character ISIN. The second, with the 4-character "CY00", is
        ' refused.
        Click(fund.Button7)
        fund.txtISIN.Text = "CY00"
        Click(fund.Button7)
        Assert.Equal({Saved, "The ISIN code is not valid. It should be 12 characters."}, Messages)

        fund = Reopen(fund)
        Assert.Equal("529900T8BM49AURSDO55", fund.txtLEI.Text)
        Assert.Equal("CY0001234567", fund.txtISIN.Text)
        Assert.Equal("ECB00000000000000001", fund.TextBox7.Text)
        Assert.Equal("NCA42", fund.TextBox6.Text)
        Assert.Equal("DE", fund.TextBox47.Text)
        ' Index 1 of ComboBox7 reads back as "FEEDER".
        Assert.Equal("FEEDER", fund.ComboBox7.Text)
        Assert.True(fund.RadioButton2.Checked)
        ' The successful identification save also leaves AIFSectionD at 1.
        Assert.Equal(1, CInt(Query("SELECT AIFSectionD FROM AIFs").Rows(0)(0)))
        CloseAll(fund)
    End Sub

    <Fact>
    Public Sub HeadersSaveTheirDatesUnderACultureThatSeparatesDatesWithDots()
        ' The caller's culture is kept for restoring. Under de-DE dates are written day.month.year
        ' with dots, so the header and fund dates set during OpenNewFund are saved under that
        ' format.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            CloseAll(OpenNewFund())
        Finally
            ' Restored in Finally, so a failure inside OpenNewFund cannot leave de-DE set for
            ' later tests. The database is read only after the restore.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' These are the same dates the default-culture test expects. 1 May 2020 would read back as
        ' 5 January if day and month were swapped.
        Assert.Equal(New Date(2024, 3, 31), CDate(Query("SELECT ReportingPeriodEndDate FROM AIFM").Rows(0)(0)))
        Assert.Equal(New Date(2020, 5, 1), CDate(Query("SELECT AIFInceptionDate FROM AIFs").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub PrincipalUpdateSavesTheGeographicalFocusAndRefusesASumOtherThan100()
        Dim fund = OpenNewFund()
        ' Both groups sum to 100: 0+10+40.5+29.5+20 and 5+5+50+20+20. "40,5" uses a comma and
        ' reads back as "40.5".
        Fill(fund, {14, 15, 16, 17, 18, 19, 20, 21}, "0", "10", "40,5", "29.5", "0", "20", "0", "0")
        Fill(fund, {22, 23, 24, 25, 26, 27, 28, 29}, "5", "5", "50", "20", "0", "20", "0", "0")
        Click(fund.Button9)
        ' TextBox16 goes from 40.5 to 30, which leaves the first group at 89.5, so the second
        ' click is refused.
        fund.TextBox16.Text = "30"
        Click(fund.Button9)
        Assert.Equal({Saved, "The sum of NAV Geographical Focus should be 100%."}, Messages)

        fund = Reopen(fund)
        ' The refused 30 is gone. The boxes show what the earlier successful save stored, with
        ' commas turned into points.
        Assert.Equal({"0", "10", "40.5", "29.5", "0", "20", "0", "0"}, Texts(fund, 14, 15, 16, 17, 18, 19, 20, 21))
        Assert.Equal({"5", "5", "50", "20", "0", "20", "0", "0"}, Texts(fund, 22, 23, 24, 25, 26, 27, 28, 29))
        Assert.Equal(1, CInt(Query("SELECT AIFSectionP2 FROM AIFs").Rows(0)(0)))
        ' 0.1 + 64.1 + 35.8 is not 100 in binary floating point.
        Fill(fund, {14, 15, 16, 17, 18, 19, 20, 21}, "0,1", "64,1", "35,8", "0", "0", "0", "0", "0")
        ' Only the first group is refilled; the second still holds the reloaded values summing to
        ' 100, and the save is expected to pass.
        Click(fund.Button9)
        Assert.Equal({Saved}, Messages)
        CloseAll(fund)
    End Sub

    <Fact>
    Public Sub StrategiesAreAddedEditedDeletedAndAMissingNavRefused()
        Dim fund = OpenNewFund()
        ' The strategy saved under this choice later reads back with StrType "H".
        fund.ComboBox2.SelectedIndex = 0
        ' Each Dialog is queued before the click that opens frmStrategies, since the handler must
        ' already be waiting when the form appears.
        Dialog(Of frmStrategies)(Sub(s)
                                     Pick(s.ComboBox1, "EQTY_LGBS")
                                     s.RadioButton7.Checked = True
                                     s.TextBox1.Text = "60"
                                 End Sub)
        Click(fund.Button3)
        Dialog(Of frmStrategies)(Sub(s)
                                     Pick(s.ComboBox1, "OTHR_HFND")
                                     s.TextBox1.Text = "40"
                                     s.TextBox2.Text = "Own approach"
                                 End Sub)
        Click(fund.Button3)
        ' A code with no NAV: this third entry is refused, leaving two grid rows.
        Dialog(Of frmStrategies)(Sub(s) Pick(s.ComboBox1, "EQTY_LGST"))
        Click(fund.Button3)
        Assert.Equal({"EQTY_LGBS", "OTHR_HFND"}, Cells(fund.GridStrategies, "StrStrategy"))
        ' Column 6 on row 1 opens the edit dialog for OTHR_HFND, whose NAV becomes 45. Column 7 on
        ' row 0 then deletes EQTY_LGBS.
        Dialog(Of frmStrategies)(Sub(s) s.TextBox1.Text = "45")
        ClickCell(fund.GridStrategies, 6, 1)
        ClickCell(fund.GridStrategies, 7, 0)
        ' Prompts starting "Are you sure" are filtered out. What remains is the two adds, the
        ' refusal and the edit; the delete adds nothing else.
        Assert.Equal({Saved, Saved, "You have to specify the NAV.", Saved}, Messages.Where(Function(m) Not m.StartsWith("Are you sure")))

        fund = Reopen(fund)
        Assert.Equal({"OTHR_HFND"}, Cells(fund.GridStrategies, "StrStrategy"))
        Assert.Equal({"H"}, Cells(fund.GridStrategies, "StrType"))
        ' Primary is "0" because RadioButton7 was not checked in the OTHR_HFND dialog. In the next
        ' test the MULT_HFND row, where it was checked, reads "1".
        Assert.Equal({"0"}, Cells(fund.GridStrategies, "StrPrimary"))
        Assert.Equal({"45"}, Cells(fund.GridStrategies, "StrNAV"))
        Assert.Equal({"Own approach"}, Cells(fund.GridStrategies, "StrDescription"))
        CloseAll(fund)
    End Sub

    <Fact>
    Public Sub StrategiesKeepTheMultiStrategyAndOtherTypeRules()
        Dim fund = OpenNewFund()
        fund.ComboBox2.SelectedIndex = 0
        ' The first attempt uses NAV "10" and is refused; the second uses an empty NAV and is
        ' saved.
        For Each n In {"10", ""}
            ' Copied into a variable declared inside the loop, so each queued lambda keeps its own
            ' iteration's value.
            Dim nav = n
            Dialog(Of frmStrategies)(Sub(s)
                                         Pick(s.ComboBox1, "MULT_HFND")
                                         s.RadioButton7.Checked = True
                                         s.TextBox1.Text = nav
                                     End Sub)
            Click(fund.Button3)
        Next
        Dialog(Of frmStrategies)(Sub(s)
                                     Pick(s.ComboBox1, "OTHR_HFND")
                                     s.TextBox1.Text = "100"
                                 End Sub)
        Click(fund.Button3)
        ' Message 0 is the NAV refusal. Message 1 is a notice shown on the empty-NAV attempt,
        ' whose Saved follows at index 2. OTHR_HFND with NAV 100 is then refused for lacking a
        ' description.
        Assert.Equal("NAV Should be empty if Strategy Code is MULT_HFND or MULT_PEQF or MULT_REST.", Messages(0))
        Assert.StartsWith("If you define the Strategy Code as ""MULT_PEQF""", Messages(1))
        Assert.Equal({Saved, "You have to specify the Description for Strategy Type Other ."}, Messages.Skip(2))
        Assert.Equal({"MULT_HFND"}, Cells(fund.GridStrategies, "StrStrategy"))
        Assert.Equal({"1"}, Cells(fund.GridStrategies, "StrPrimary"))
        ' An empty NAV shows as Nothing in the grid but is stored as 0.0 in the table.
        Assert.Null(fund.GridStrategies.Rows(0).Cells("StrNAV").Value)
        Assert.Equal(0.0, CDbl(Query("SELECT StrategyNAVRate FROM AIFInvestmentStrategies").Rows(0)(0)))
        CloseAll(fund)
    End Sub

    <Fact>
    Public Sub AssetTypeExposuresAndTurnoversAreAddedEditedDeletedAndMissingValuesRefused()
        Dim fund = OpenNewFund()
        ' Three exposure adds: SEC_CSH_CODP with long 100 and short 20, DER_FEX_INVT with only
        ' gross 500, and SEC_LEQ_IFIN with nothing, which is refused for its missing long value.
        Dialog(Of frmIndAssetExp)(Sub(d)
                                      Pick(d.ComboBox1, "SEC_CSH_CODP")
                                      d.TextBox1.Text = "100"
                                      d.TextBox3.Text = "20"
                                  End Sub)
        Click(fund.Button10)
        Dialog(Of frmIndAssetExp)(Sub(d)
                                      Pick(d.ComboBox1, "DER_FEX_INVT")
                                      d.TextBox2.Text = "500"
                                  End Sub)
        Click(fund.Button10)
        Dialog(Of frmIndAssetExp)(Sub(d) Pick(d.ComboBox1, "SEC_LEQ_IFIN"))
        Click(fund.Button10)
        ' Column 5 on row 0 edits SEC_CSH_CODP's long value from 100 to 150.
        Dialog(Of frmIndAssetExp)(Sub(d) d.TextBox1.Text = "150")
        ClickCell(fund.GridIndAssetExp, 5, 0)
        ' SEC_CSH_CSH is saved with a market value alone. DER_FID_FID with a market value alone is
        ' refused for lacking a notional value, while DER_EQD_EQD supplies both.
        Dialog(Of frmIndAssetTurn)(Sub(d)
                                       Pick(d.ComboBox1, "SEC_CSH_CSH")
                                       d.TextBox2.Text = "1000"
                                   End Sub)
        Click(fund.Button11)
        Dialog(Of frmIndAssetTurn)(Sub(d)
                                       Pick(d.ComboBox1, "DER_EQD_EQD")
                                       d.TextBox2.Text = "200"
                                       d.TextBox1.Text = "5000"
                                   End Sub)
        Click(fund.Button11)
        Dialog(Of frmIndAssetTurn)(Sub(d)
                                       Pick(d.ComboBox1, "DER_FID_FID")
                                       d.TextBox2.Text = "300"
                                   End Sub)
        Click(fund.Button11)
        ' Column 4 on row 1 sets DER_EQD_EQD's market value to 250. The turnover grid's edit and
        ' delete columns sit one to the left of the exposure grid's.
        Dialog(Of frmIndAssetTurn)(Sub(d) d.TextBox2.Text = "250")
        ClickCell(fund.GridIndAssetTurn, 4, 1)
        ' The order is two exposure saves, the long-value refusal, the edit, two turnover saves,
        ' the notional refusal, then the edit.
        Assert.Equal({Saved, Saved, "You have to specify the Long Value.", Saved, Saved, Saved, "You have to specify the Notional Value.", Saved}, Messages)

        fund = Reopen(fund)
        Assert.Equal({"SEC_CSH_CODP", "DER_FEX_INVT"}, Cells(fund.GridIndAssetExp, "IndAssetExpType"))
        ' Values left blank in the dialogs read back as "0", such as SEC_CSH_CODP's gross and
        ' DER_FEX_INVT's long and short.
        Assert.Equal({"0", "500"}, Cells(fund.GridIndAssetExp, "IndAssetExpGross"))
        Assert.Equal({"150", "0"}, Cells(fund.GridIndAssetExp, "IndAssetExpLong"))
        Assert.Equal({"20", "0"}, Cells(fund.GridIndAssetExp, "IndAssetExpShort"))
        Assert.Equal({"SEC_CSH_CSH", "DER_EQD_EQD"}, Cells(fund.GridIndAssetTurn, "IndAssetTurnType"))
        Assert.Equal({"1000", "250"}, Cells(fund.GridIndAssetTurn, "IndAssetTurnMarket"))
        Assert.Equal({"0", "5000"}, Cells(fund.GridIndAssetTurn, "IndAssetTurnNotional"))
        ' Column 6 deletes in the exposure grid and column 5 in the turnover grid, both on row 0.
        ' The turnover delete is checked in the table itself.
        ClickCell(fund.GridIndAssetExp, 6, 0)
        ClickCell(fund.GridIndAssetTurn, 5, 0)
        Assert.Equal({"DER_FEX_INVT"}, Cells(fund.GridIndAssetExp, "IndAssetExpType"))
        Assert.Equal({"DER_EQD_EQD"}, Query("SELECT TurnoverSubAssetType FROM AIFAssetTypeTurnover").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        CloseAll(fund)
    End Sub

    <Fact>
    Public Sub CurrencyExposuresAndDominantInfluenceAreAddedEditedDeletedAndMistakesRefused()
        Dim fund = OpenNewFund()
        ' "US" has only two letters and is refused as if no currency were given. USD and GBP are
        ' saved with long 100 and short 40.
        For Each c In {"USD", "GBP", "US"}
            Dim currency = c
            Dialog(Of frmIndCurrExp)(Sub(d)
                                         d.TextBox40.Text = currency
                                         d.TextBox1.Text = "100"
                                         d.TextBox3.Text = "40"
                                     End Sub)
            Click(fund.Button12)
        Next
        ' Column 4 on row 1 edits GBP's short value from 40 to 60.
        Dialog(Of frmIndCurrExp)(Sub(d) d.TextBox3.Text = "60")
        ClickCell(fund.GridIndCurrExp, 4, 1)
        ' This add gives a BIC, type ACAP and voting "51,5"; the later edit replaces the voting
        ' with 75.
        Dialog(Of frmIndInfluence)(Sub(d)
                                       d.txtName.Text = "Target Ltd"
                                       d.txtBIC.Text = "TARGCY2NXXX"
                                       Pick(d.ComboBox4, "ACAP")
                                       d.TextBox42.Text = "51,5"
                                   End Sub)
        Click(fund.Button13)
        ' The 10-character LEI is refused with the 20-character message. The full 20-character one
        ' is saved.
        For Each l In {"5299001234", "529900T8BM49AURSDO55"}
            Dim lei = l
            Dialog(Of frmIndInfluence)(Sub(d)
                                           d.txtName.Text = "Other Co"
                                           d.txtLEI.Text = lei
                                           Pick(d.ComboBox4, "OTHR")
                                           d.TextBox43.Text = "Swap"
                                           d.TextBox42.Text = "60"
                                       End Sub)
            Click(fund.Button13)
        Next
        Dialog(Of frmIndInfluence)(Sub(d) d.TextBox42.Text = "75")
        ' Column 7 on row 0 edits Target Ltd's voting to 75.
        ClickCell(fund.GridIndInfluence, 7, 0)
        Assert.Equal({Saved, Saved, "You have to specify the Currency.", Saved, Saved,
                      "The LEI code is not valid. It should be 20 characters.", Saved, Saved}, Messages)

        fund = Reopen(fund)
        Assert.Equal({"USD", "GBP"}, Cells(fund.GridIndCurrExp, "IndCurrExpCurr"))
        Assert.Equal({"40", "60"}, Cells(fund.GridIndCurrExp, "IndCurrExpShort"))
        Assert.Equal({"Target Ltd", "Other Co"}, Cells(fund.GridIndInfluence, "IndInfluenceName"))
        Assert.Equal({"ACAP", "OTHR"}, Cells(fund.GridIndInfluence, "IndInfluenceTransType"))
        ' Target Ltd was given no TextBox43 text, so its description reads back empty.
        Assert.Equal({"", "Swap"}, Cells(fund.GridIndInfluence, "IndInfluenceDescription"))
        Assert.Equal({"75", "60"}, Cells(fund.GridIndInfluence, "IndInfluenceVoting"))
        ' Only the identifier each party was given is checked: the BIC of row 0 and the LEI of row
        ' 1.
        Assert.Equal({"TARGCY2NXXX", "529900T8BM49AURSDO55"}, {Cells(fund.GridIndInfluence, "IndInfluenceBIC")(0), Cells(fund.GridIndInfluence, "IndInfluenceLEI")(1)})
        ' Column 5 deletes GBP from the currencies and column 8 deletes Other Co from the
        ' influence grid. The influence delete is confirmed by the table count.
        ClickCell(fund.GridIndCurrExp, 5, 1)
        ClickCell(fund.GridIndInfluence, 8, 1)
        Assert.Equal({"USD"}, Cells(fund.GridIndCurrExp, "IndCurrExpCurr"))
        Assert.Equal(1, Count("AIFCompaniesDominantInfluence"))
        CloseAll(fund)
    End Sub

    ''' <summary>Queues an edit of a ranked counterparty dialog (frmRiskFTC, frmRiskCTF or frmRiskCCP).</summary>
    Private Shared Sub Counterparty(Of T As Form)(ByVal name As String, ByVal bic As String, ByVal value As String)
        ' The three forms are reached only by control name, so each must contain txtName, txtBIC
        ' and TextBox3. Find returns a Control, so Text is set without casting to T.
        Dialog(Of T)(Sub(d)
                         d.Controls.Find("txtName", True)(0).Text = name
                         d.Controls.Find("txtBIC", True)(0).Text = bic
                         d.Controls.Find("TextBox3", True)(0).Text = value
                     End Sub)
    End Sub

    <Fact>
    Public Sub CounterpartyAndCcpExposuresAreEditedResetAndAShortBicRefused()
        Dim fund = OpenNewFund()
        ' Column 6 edits a ranked row in place: FCE rows 0 and 1, CFE rows 0 and 1, CCP rows 0 and
        ' 2. These grids keep fixed rows, so nothing is added.
        Counterparty(Of frmRiskFTC)("Bank One", "BANKCY2NXXX", "12,5")
        ClickCell(fund.GridRiskFCE, 6, 0)
        Counterparty(Of frmRiskFTC)("Bank Two", "", "7")
        ClickCell(fund.GridRiskFCE, 6, 1)
        Counterparty(Of frmRiskCTF)("Broker A", "", "3.5")
        ClickCell(fund.GridRiskCFE, 6, 0)
        ' "BRKB" has four characters and is refused with the 11-character message, so Broker B is
        ' never saved.
        Counterparty(Of frmRiskCTF)("Broker B", "BRKB", "2")
        ClickCell(fund.GridRiskCFE, 6, 1)
        Counterparty(Of frmRiskCCP)("Clear Co", "", "90000")
        ClickCell(fund.GridRiskCCP, 6, 0)
        Counterparty(Of frmRiskCCP)("Clear Two", "CLRTCY2NXXX", "1000")
        ClickCell(fund.GridRiskCCP, 6, 2)
        Assert.Equal({Saved, Saved, Saved, "The BIC code is not valid. It should be 11 characters.", Saved, Saved}, Messages)

        fund = Reopen(fund)
        ' Edited rows carry their names and Flag TRUE; the rest stay empty with FALSE. "12,5"
        ' reads back as "12.5".
        Assert.Equal({"Bank One", "Bank Two", "", "", ""}, Cells(fund.GridRiskFCE, "RiskFCEName"))
        Assert.Equal({"TRUE", "TRUE", "FALSE", "FALSE", "FALSE"}, Cells(fund.GridRiskFCE, "RiskFCEFlag"))
        Assert.Equal({"12.5", "7"}, Cells(fund.GridRiskFCE, "RiskFCERate").Take(2))
        Assert.Equal("BANKCY2NXXX", Cells(fund.GridRiskFCE, "RiskFCEBIC")(0))
        Assert.Equal({"Broker A", "", "", "", ""}, Cells(fund.GridRiskCFE, "RiskCFEName"))
        Assert.Equal("3.5", Cells(fund.GridRiskCFE, "RiskCFERate")(0))
        Assert.Equal({"Clear Co", "", "Clear Two"}, Cells(fund.GridRiskCCP, "RiskCCPName"))
        ' The untouched CCP row 1 shows the value "0".
        Assert.Equal({"90000", "0", "1000"}, Cells(fund.GridRiskCCP, "RiskCCPValue"))
        ' Column 7 resets a row instead of removing it. The grids keep their row counts and the
        ' counterparty table keeps its ten rows, while the cleared rows lose their name, and in
        ' GridRiskCFE their flag.
        ClickCell(fund.GridRiskFCE, 7, 0)
        ClickCell(fund.GridRiskCFE, 7, 0)
        ClickCell(fund.GridRiskCCP, 7, 2)
        Assert.Equal({"", "Bank Two", "", "", ""}, Cells(fund.GridRiskFCE, "RiskFCEName"))
        Assert.Equal({"FALSE", "FALSE", "FALSE", "FALSE", "FALSE"}, Cells(fund.GridRiskCFE, "RiskCFEFlag"))
        Assert.Equal({"Clear Co", "", ""}, Cells(fund.GridRiskCCP, "RiskCCPName"))
        Assert.Equal(10, Count("AIFCounterPartyExposures"))
        CloseAll(fund)
    End Sub

    <Fact>
    Public Sub Individual2UpdateSavesReturnTradingClearingAndCollateralAndRefusesASplitNotSummingTo100()
        Dim fund = OpenNewFund()
        ' Traded securities in boxes 31 and 32 give 60+40 = 100, and boxes 37 to 39 give 50+30+20
        ' = 100. TextBox30 gets "7,5".
        Fill(fund, {30, 31, 32, 37, 38, 39, 44}, "7,5", "60", "40", "50", "30", "20", "1000")
        fund.RadioButton6.Checked = True
        Click(fund.Button17)
        ' Changing TextBox32 to 30 leaves 60+30 = 90, so this save is refused.
        fund.TextBox32.Text = "30"
        Click(fund.Button17)
        Assert.Equal({Saved, "The sum of Traded Securities should be 100%."}, Messages)

        fund = Reopen(fund)
        ' Boxes 33 and 45 were never filled and read back empty.
        Assert.Equal({"7.5", "60", "40", "", "50", "30", "20", "1000", ""}, Texts(fund, 30, 31, 32, 33, 37, 38, 39, 44, 45))
        Assert.True(fund.RadioButton6.Checked)
        Assert.Equal(1, CInt(Query("SELECT AIFSectionI2 FROM AIFs").Rows(0)(0)))
        ' "na" is accepted, shown as "NA" and stored as -1.0. The 0.1+64.1+35.8 split is accepted
        ' here as well, as the reopened boxes show.
        fund.TextBox30.Text = "na"
        Fill(fund, {37, 38, 39}, "0,1", "64,1", "35,8")
        Click(fund.Button17)
        fund = Reopen(fund)
        Assert.Equal("NA", fund.TextBox30.Text)
        Assert.Equal({"0.1", "64.1", "35.8"}, Texts(fund, 37, 38, 39))
        Assert.Equal(-1.0, CDbl(Query("SELECT AnnualInvestmentReturnRate FROM AIFs").Rows(0)(0)))
        CloseAll(fund)
    End Sub

    <Fact>
    Public Sub Individual3UpdateSavesLiquidityRedemptionArrangementsAndFinancingAndRefusesAPortfolioNotSummingTo100()
        Dim fund = OpenNewFund()
        ' Each list holds the boxes in the order their values are written, and Texts reads them
        ' back in that same order.
        Dim portfolio = {58, 57, 56, 55, 54, 53, 52, 51}
        Dim investors = {66, 65, 64, 63, 61, 60, 59}
        Dim financing = {81, 80, 79, 78, 70, 71, 76, 77}
        ' The first seven portfolio values sum to 10+20+30+40 = 100, and the eighth is 2500. The
        ' investor values sum to 50+50 = 100.
        Fill(fund, portfolio, "10", "20", "30", "40", "0", "0", "0", "2500")
        Fill(fund, investors, "0", "0", "50", "50", "0", "0", "0")
        ' Comma and point decimals are mixed here, and all of them read back as "33.33".
        Fill(fund, financing, "33,33", "33.33", "33.33", "0", "0", "0", "0", "800000")
        Fill(fund, {67, 62, 75, 69, 72, 68}, "30", "90", "1,5", "Side letter", "2", "3.5")
        fund.RadioButton8.Checked = True
        Pick(fund.ComboBox4, "M")
        fund.RadioButton12.Checked = True
        fund.RadioButton18.Checked = True
        Click(fund.Button18)
        ' TextBox54, the fifth portfolio box, goes from 0 to 5, giving 105, so the save is
        ' refused.
        fund.TextBox54.Text = "5"
        Click(fund.Button18)
        Assert.Equal({Saved, "The sum of Portfolio Liquidity should be 100%."}, Messages)

        fund = Reopen(fund)
        Assert.Equal({"10", "20", "30", "40", "0", "0", "0", "2500"}, Texts(fund, portfolio))
        Assert.Equal({"0", "0", "50", "50", "0", "0", "0"}, Texts(fund, investors))
        Assert.Equal({"33.33", "33.33", "33.33", "0", "0", "0", "0", "800000"}, Texts(fund, financing))
        ' TextBox74 was not filled and reads back empty; "1,5" returns as "1.5".
        Assert.Equal({"30", "90", "1.5", "", "Side letter", "2", "3.5"}, Texts(fund, 67, 62, 75, 74, 69, 72, 68))
        Assert.True(fund.RadioButton8.Checked)
        Assert.Equal("M", fund.ComboBox4.Text)
        ' Exactly the two radio buttons checked before saving come back checked.
        Assert.Equal({True, False, False, True, False}, {fund.RadioButton12, fund.RadioButton14, fund.RadioButton16, fund.RadioButton18, fund.RadioButton20}.Select(Function(r) r.Checked))
        ' Only the portfolio group changes. Its first seven values sum to 100 in decimal though
        ' not exactly in floating point, and the save is still expected to pass.
        Fill(fund, portfolio, "0,1", "64,1", "35,8", "0", "0", "0", "0", "2500")
        Click(fund.Button18)
        Assert.Equal({Saved}, Messages)
        CloseAll(fund)
    End Sub

    <Fact>
    Public Sub Individual4UpdateSavesTheMonthlyFiguresOfThePeriodAndRefusesNonNumericOpenPositions()
        Dim fund = OpenNewFund()
        ' Decimal commas and a negative value are mixed here, and TextBox91 gets 9 separately.
        Fill(fund, {94, 93, 92, 106, 118, 130, 142, 82}, "1,5", "-0.5", "2", "1.25", "3", "1000", "250", "12")
        fund.TextBox91.Text = "9"
        Click(fund.Button20)
        ' A non-number in TextBox82 is refused with the Total Open Positions message, and the
        ' earlier "12" stays stored.
        fund.TextBox82.Text = "many"
        Click(fund.Button20)
        Assert.Equal({Saved, "You have to specify the Total Open Positions."}, Messages)

        fund = Reopen(fund)
        ' TextBox91 reads back empty even though "9" was typed before the successful save.
        Assert.Equal({"1.5", "-0.5", "2", "1.25", "3", "1000", "250", "12", ""}, Texts(fund, 94, 93, 92, 106, 118, 130, 142, 82, 91))
        Assert.Equal(-1.0, CDbl(Query("SELECT GrossRateApril FROM AIFs").Rows(0)(0)))
        CloseAll(fund)
    End Sub

    <Fact>
    Public Sub Individual5PastesFromTheClipboardAndUpdateSavesTheStressTests()
        Dim fund = OpenNewFund()
        ' Button23 pastes into TextBox143. This first paste raises no question; only the later
        ' paste over a selection does, as the single prompt in Messages shows.
        Clipboard.SetText("Equity -20%: NAV -12%")
        Click(fund.Button23)
        fund.TextBox144.Text = "Redemptions of 30% "
        ' The caret is put at the end, so Button24's paste into TextBox144 lands after the
        ' trailing space.
        fund.TextBox144.SelectionStart = fund.TextBox144.Text.Length
        Clipboard.SetText("met from cash")
        Click(fund.Button24)
        ' With all of TextBox143 selected, the paste asks whether to paste over the selection, and
        ' the new text replaces the old.
        fund.TextBox143.SelectAll()
        Clipboard.SetText("Rates +2%: NAV -3%, investor's view")
        Click(fund.Button23)
        Click(fund.Button21)
        Assert.Equal({"Do you want to paste over current selection?", Saved}, Messages)

        fund = Reopen(fund)
        ' The apostrophe of the pasted text comes back as a space.
        Assert.Equal("Rates +2%: NAV -3%, investor s view", fund.TextBox143.Text)
        Assert.Equal("Redemptions of 30% met from cash", fund.TextBox144.Text)
        Assert.Equal(1, CInt(Query("SELECT AIFSectionI5 FROM AIFs").Rows(0)(0)))
        CloseAll(fund)
    End Sub

    <Fact>
    Public Sub LeverageUpdateSavesBorrowingAndLeverageAndRefusesAMissingMandatoryAmount()
        Dim fund = OpenNewFund()
        ' Box 146 gets "500.4" and box 153 gets "150,5".
        Fill(fund, {151, 150, 147, 146, 149, 152, 153, 154, 145}, "1000", "2000", "0", "500.4", "750", "300", "150,5", "120", "25")
        fund.RadioButton22.Checked = True
        Click(fund.Button22)
        ' Clearing TextBox151 is refused with the field 283 message.
        fund.TextBox151.Text = ""
        Click(fund.Button22)
        Assert.Equal(Saved, Messages(0))
        Assert.StartsWith("Field 283 is mandatory for AIFs to which Article 24(2) and 24(4) are applicable", Messages(1))

        fund = Reopen(fund)
        ' 500.4 returns as "500", while 150,5 keeps its fraction as "150.5". TextBox148 was never
        ' filled and reads back empty.
        Assert.Equal({"1000", "2000", "0", "500", "750", "", "300", "150.5", "120", "25"}, Texts(fund, 151, 150, 147, 146, 149, 148, 152, 153, 154, 145))
        Assert.True(fund.RadioButton22.Checked)
        Assert.Equal(1, CInt(Query("SELECT AIFSectionL FROM AIFs").Rows(0)(0)))
        CloseAll(fund)
    End Sub

    <Fact>
    Public Sub ControlledStructuresAreAddedEditedDeletedAndAMissingValueRefused()
        Dim fund = OpenNewFund()
        ' Each entry is "name|value". "SPV Three|" splits into the name and an empty string, so
        ' its save is refused for the missing value.
        For Each v In {"SPV One|5000", "SPV Two|700", "SPV Three|"}
            Dim entry = v.Split("|"c)
            Dialog(Of frmLevStructures)(Sub(d)
                                            d.txtName.Text = entry(0)
                                            d.txtLEI.Text = "529900T8BM49AURSDO55"
                                            d.TextBox3.Text = entry(1)
                                        End Sub)
            Click(fund.Button16)
        Next
        Dialog(Of frmLevStructures)(Sub(d) d.TextBox3.Text = "900")
        ' Column 5 on row 1 changes SPV Two's value from 700 to 900.
        ClickCell(fund.GridLevStructures, 5, 1)
        Assert.Equal({Saved, Saved, "You have to specify the Value.", Saved}, Messages)

        fund = Reopen(fund)
        Assert.Equal({"SPV One", "SPV Two"}, Cells(fund.GridLevStructures, "LevStructuresName"))
        Assert.Equal({"5000", "900"}, Cells(fund.GridLevStructures, "LevStructuresValue"))
        Assert.Equal({"529900T8BM49AURSDO55", "529900T8BM49AURSDO55"}, Cells(fund.GridLevStructures, "LevStructuresLEI"))
        ' Column 6 on row 0 deletes SPV One, from the grid and from the table.
        ClickCell(fund.GridLevStructures, 6, 0)
        Assert.Equal({"SPV Two"}, Cells(fund.GridLevStructures, "LevStructuresName"))
        Assert.Equal(1, Count("AIFControlledStructures"))
        CloseAll(fund)
    End Sub

End Class
