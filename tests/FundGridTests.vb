''' <summary>
''' The fund window's dialogs and grids, and the refresh of the main window's funds list when the
''' fund window closes.
''' </summary>
Public Class FundGridTests

    ''' <summary>A fresh database with the AIFM header and the saved fund AIF12 open in the fund window.</summary>
    Private Function OpenFund(ByRef main As frmAIFM) As frmFund
        ' main comes back through ByRef so each test can close it in Finish; Messages is cleared
        ' so the setup's messages never reach the test's assertions.
        main = OpenMain()
        SaveHeader(main)
        Dim fund = NewFund(main, "AIF12", 4)
        Messages.Clear()
        Return fund
    End Function

    ''' <summary>
    ''' Queues an answer for the next dialog of type T: sets the Text of each named control (pairs
    ''' of name and value; seen, when given, gets the text each showed before) and clicks OK. A
    ''' dialog that refused the values (no result set) is then closed.
    ''' </summary>
    Private Sub Fill(Of T As Form)(ByVal seen As List(Of String), ByVal ParamArray values() As String)
        ' Answer only queues the handler for the next dialog, so each Fill must come before the
        ' click that opens the dialog it answers.
        Answer(Sub(f)
                   Dim d As T = CType(f, T)
                   ' values holds name and value pairs, so the loop steps by two: entry i is a
                   ' control name and entry i + 1 its text.
                   For i = 0 To values.Length - 1 Step 2
                       ' Find searches nested containers too; a name that matches no control
                       ' leaves an empty array and the (0) index throws.
                       Dim c = d.Controls.Find(values(i), True)(0)
                       ' The text is recorded before it is overwritten, so an edit dialog's seen
                       ' list shows the values it opened with.
                       If seen IsNot Nothing Then seen.Add(c.Text)
                       If TypeOf c Is DateTimePicker Then
                           ' A DateTimePicker is set through Value, parsed with the invariant
                           ' culture so a text like 2025-06-30 reads the same on any machine.
                           CType(c, DateTimePicker).Value = Date.Parse(values(i + 1), Globalization.CultureInfo.InvariantCulture)
                       Else
                           c.Text = values(i + 1)
                       End If
                   Next
                   CType(d.Controls.Find("cmdOK", True)(0), Button).PerformClick()
                   If d.DialogResult = DialogResult.None Then d.Close()
               End Sub)
    End Sub

    Private Function Rows(ByVal sql As String) As String()
        ' Each row becomes its columns joined by |, formatted with the invariant culture; DBNull
        ' converts to an empty string, so a reset row reads 2|NTA_NTA_NOTA|||0 and a date reads
        ' 06/30/2025 00:00:00.
        Return Query(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))).ToArray()
    End Function

    <Fact>
    Public Sub AssumptionsAddEditDelete()
        Dim main As frmAIFM = Nothing
        Dim fund = OpenFund(main)
        Dim seen As New List(Of String)
        ' The first two dialogs add questions 1 and 2; the third is refused because a blank
        ' description counts as missing, the fourth because question 2 already exists.
        Fill(Of frmAssumptionsAIF)(Nothing, "TextBox1", "1", "TextBox2", "First")
        Click(fund.Button4)
        Fill(Of frmAssumptionsAIF)(Nothing, "TextBox1", "2", "TextBox2", "Second")
        Click(fund.Button4)
        Fill(Of frmAssumptionsAIF)(Nothing, "TextBox1", "3", "TextBox2", " ")
        Click(fund.Button4)
        Fill(Of frmAssumptionsAIF)(Nothing, "TextBox1", "2", "TextBox2", "Again")
        Click(fund.Button4)
        ' Queued before the grid clicks: column 2 of row 0 opens the edit dialog for question 1,
        ' and column 3 of row 1 then removes question 2, leaving one row.
        Fill(Of frmAssumptionsAIF)(seen, "TextBox1", "1", "TextBox2", "First changed")
        ClickCell(fund.GridAssumptions, 2, 0)
        ClickCell(fund.GridAssumptions, 3, 1)
        ' The edit dialog opened showing question 1's stored values.
        Assert.Equal({"1", "First"}, seen)
        Assert.Contains("You have to specify the Description.", Messages)
        Assert.Contains("The Question Number already exists.", Messages)
        Assert.Equal({"1|First changed"}, Rows("SELECT QuestionNumber, AssumptionDescription FROM AIFAssumptions"))
        Assert.Equal({"First changed"}, Cells(fund.GridAssumptions, "AssDescription"))
        ' Grid actions leave the fund window open.
        Assert.True(fund.Visible)
        Finish(main, fund)
    End Sub

    <Fact>
    Public Sub ShareClassesAddEditDelete()
        Dim main As frmAIFM = Nothing
        Dim fund = OpenFund(main)
        Dim seen As New List(Of String)
        Fill(Of frmShareClass)(Nothing, "txtName", "Class A", "txtISIN", "CY0000000001")
        Click(fund.Button5)
        ' Class B has no ISIN and is still added, while the empty name that follows is refused;
        ' the edit (column 2, row 0) and the removal of Class B (column 3, row 1) leave one row.
        Fill(Of frmShareClass)(Nothing, "txtName", "Class B")
        Click(fund.Button5)
        Fill(Of frmShareClass)(Nothing, "txtName", "")
        Click(fund.Button5)
        Fill(Of frmShareClass)(seen, "txtName", "Class A1", "txtISIN", "CY0000000001")
        ClickCell(fund.GridShareClass, 2, 0)
        ClickCell(fund.GridShareClass, 3, 1)
        Assert.Equal({"Class A", "CY0000000001"}, seen)
        Assert.Contains("You have to specify the Name.", Messages)
        Assert.Equal({"Class A1|CY0000000001"}, Rows("SELECT ShareClassName, ShareClassIdentifierISIN FROM AIFShareClass"))
        Assert.Equal({"Class A1"}, Cells(fund.GridShareClass, "ClName"))
        Finish(main, fund)
    End Sub

    <Fact>
    Public Sub MastersAddEditDelete()
        Dim main As frmAIFM = Nothing
        Dim fund = OpenFund(main)
        Dim seen As New List(Of String)
        Fill(Of frmMaster)(Nothing, "txtName", "Master One", "txtCountry", "CY", "txtNationalCode", "N1")
        Click(fund.Button2)
        ' Master Two, with no country at all, is accepted, while Master Three's one-letter country
        ' C is refused, so the two-character rule applies only to a country that is given.
        Fill(Of frmMaster)(Nothing, "txtName", "Master Two")
        Click(fund.Button2)
        Fill(Of frmMaster)(Nothing, "txtName", "Master Three", "txtCountry", "C")
        Click(fund.Button2)
        Fill(Of frmMaster)(seen, "txtName", "Master 1", "txtCountry", "GR", "txtNationalCode", "N2")
        ' Column 4 of row 0 edits Master One into Master 1 (seen holds the old name, country and
        ' code), and column 5 of row 1 removes Master Two.
        ClickCell(fund.GridMaster, 4, 0)
        ClickCell(fund.GridMaster, 5, 1)
        Assert.Equal({"Master One", "CY", "N1"}, seen)
        Assert.Contains("The Reporting Member State is not valid. It should be 2 characters.", Messages)
        Assert.Equal({"Master 1|GR|N2"}, Rows("SELECT MasterName, MasterReportingMemberState, MasterNationalCode FROM AIFMaster"))
        Assert.Equal({"Master 1"}, Cells(fund.GridMaster, "MstName"))
        Assert.Equal({"GR"}, Cells(fund.GridMaster, "MstCountry"))
        Finish(main, fund)
    End Sub

    <Fact>
    Public Sub PrimeBrokersAddEditDelete()
        Dim main As frmAIFM = Nothing
        Dim fund = OpenFund(main)
        Dim seen As New List(Of String)
        Fill(Of frmBrokers)(Nothing, "txtName", "Broker One", "txtBIC", "BANKCY2NXXX")
        Click(fund.Button1)
        ' A broker without a BIC is accepted; the four-letter BIC BANK is refused, while
        ' BANKCY2NXXX shows a valid one with 11 characters.
        Fill(Of frmBrokers)(Nothing, "txtName", "Broker Two")
        Click(fund.Button1)
        Fill(Of frmBrokers)(Nothing, "txtName", "Broker Three", "txtBIC", "BANK")
        Click(fund.Button1)
        Fill(Of frmBrokers)(seen, "txtName", "Broker 1", "txtBIC", "BANKGRAAXXX")
        ' Column 4 edits row 0 and column 5 removes row 1, Broker Two.
        ClickCell(fund.GridPrimeBrokers, 4, 0)
        ClickCell(fund.GridPrimeBrokers, 5, 1)
        Assert.Equal({"Broker One", "BANKCY2NXXX"}, seen)
        Assert.Contains("The BIC code is not valid. It should be 11 characters.", Messages)
        Assert.Equal({"Broker 1|BANKGRAAXXX"}, Rows("SELECT EntityName, EntityIdentificationBIC FROM AIFPrimeBrokers"))
        Assert.Equal({"Broker 1"}, Cells(fund.GridPrimeBrokers, "BrName"))
        Assert.Equal({"BANKGRAAXXX"}, Cells(fund.GridPrimeBrokers, "BrBIC"))
        Finish(main, fund)
    End Sub

    <Fact>
    Public Sub InvestorGroupsAddEditDelete()
        Dim main As frmAIFM = Nothing
        Dim fund = OpenFund(main)
        Dim seen As New List(Of String)
        ' The combo is given a full item text on add, yet the edit dialog shows only the code,
        ' HHLD, and the table stores only the code, PFND.
        Fill(Of frmRiskGroups)(Nothing, "ComboBox4", "HHLD for Households", "TextBox3", "60")
        Click(fund.Button15)
        Fill(Of frmRiskGroups)(Nothing, "ComboBox4", "BANK for Banks", "TextBox3", "40")
        Click(fund.Button15)
        ' A rate that is not a number is refused as a missing rate.
        Fill(Of frmRiskGroups)(Nothing, "ComboBox4", "BANK for Banks", "TextBox3", "forty")
        Click(fund.Button15)
        Fill(Of frmRiskGroups)(seen, "ComboBox4", "PFND for Pension plans / funds", "TextBox3", "55.5")
        ' Column 3 edits and column 4 removes, here the BANK group added second.
        ClickCell(fund.GridRiskGroups, 3, 0)
        ClickCell(fund.GridRiskGroups, 4, 1)
        Assert.Equal({"HHLD", "60"}, seen)
        Assert.Contains("You have to specify the Rate.", Messages)
        Assert.Equal({"PFND|55.5"}, Rows("SELECT InvestorGroupType, InvestorGroupRate FROM AIFInvestorGroups"))
        Assert.Equal({"PFND"}, Cells(fund.GridRiskGroups, "RiskGroupsType"))
        Assert.Equal({"55.5"}, Cells(fund.GridRiskGroups, "RiskGroupsRate"))
        Finish(main, fund)
    End Sub

    <Fact>
    Public Sub MarketRiskMeasuresAddEditDelete()
        Dim main As frmAIFM = Nothing
        Dim fund = OpenFund(main)
        Dim seen As New List(Of String)
        ' VAR takes its value in TextBox8 with a method in ComboBox1, while the delta measures
        ' take theirs in TextBox2; five in words is refused as a missing value.
        Fill(Of frmRiskMarket)(Nothing, "ComboBox4", "VAR for Value at Risk", "TextBox8", "12", "ComboBox1", "HISTO for Historical simulation")
        Click(fund.Button14)
        Fill(Of frmRiskMarket)(Nothing, "ComboBox4", "NET_EQTY_DELTA for Net Equity Delta", "TextBox2", "5")
        Click(fund.Button14)
        Fill(Of frmRiskMarket)(Nothing, "ComboBox4", "NET_FX_DELTA for Net FX Delta", "TextBox2", "five")
        Click(fund.Button14)
        ' The edit sets the type by its bare code VAR and still stores VAR; TextBox43 showed
        ' empty, and after the edit it holds the description Daily.
        Fill(Of frmRiskMarket)(seen, "ComboBox4", "VAR", "TextBox8", "15", "ComboBox1", "MONTE for Monte Carlo simulation", "TextBox43", "Daily")
        ' Columns 12 and 13 are this grid's edit and remove cells.
        ClickCell(fund.GridRiskMarket, 12, 0)
        ClickCell(fund.GridRiskMarket, 13, 1)
        Assert.Equal({"VAR", "12", "HISTO", ""}, seen)
        Assert.Contains("You have to specify the Risk Measure Value.", Messages)
        Assert.Equal({"VAR|15|MONTE|Daily"}, Rows("SELECT RiskMeasureType, VARValue, VARCalculationMethodCodeType, RiskMeasureDescription FROM AIFMarketRiskMeasures"))
        Assert.Equal({"15"}, Cells(fund.GridRiskMarket, "RiskMarketCVarValue"))
        Assert.Equal({"MONTE"}, Cells(fund.GridRiskMarket, "RiskMarketCVarType"))
        Finish(main, fund)
    End Sub

    <Fact>
    Public Sub MainInstrumentsEditAndReset()
        Dim main As frmAIFM = Nothing
        Dim fund = OpenFund(main)
        Dim seen As New List(Of String)
        ' A new fund already has five instrument rows, ranked 1 to 5 and of type NTA_NTA_NOTA,
        ' which are edited and reset rather than added and removed.
        Assert.Equal({"1", "2", "3", "4", "5"}, Cells(fund.GridInstruments, "InstRanking"))
        Assert.All(Cells(fund.GridInstruments, "InstType"), Sub(t) Assert.Equal("NTA_NTA_NOTA", t))
        ' The three-character ISIN CY1 is refused; CY0000000001 has the required 12.
        Fill(Of frmInstrumentsAIF)(Nothing, "ComboBox1", "SEC_LEQ_IFIN for Listed equities issued by financial institutions", "ComboBox3", "ISIN for ""ISIN code available""", "TextBox1", "CY1", "txtName", "Bank shares", "ComboBox4", "L for long", "TextBox2", "1500")
        ClickCell(fund.GridInstruments, 4, 0)
        Fill(Of frmInstrumentsAIF)(Nothing, "ComboBox1", "SEC_LEQ_IFIN for Listed equities issued by financial institutions", "ComboBox3", "ISIN for ""ISIN code available""", "TextBox1", "CY0000000001", "txtName", "Bank shares", "ComboBox4", "L for long", "TextBox2", "1500")
        ClickCell(fund.GridInstruments, 4, 0)
        ' The edit dialog shows the position value as 1,500, and giving 1,500 back still stores
        ' 1500.
        Fill(Of frmInstrumentsAIF)(seen, "ComboBox1", "SEC_LEQ_IFIN", "ComboBox3", "ISIN", "TextBox1", "CY0000000001", "txtName", "Bank shares", "ComboBox4", "L", "TextBox2", "1,500")
        ClickCell(fund.GridInstruments, 4, 0)
        ' Rank 2 becomes an AII derivative; the expiry is given as 2025-06-30 and read back
        ' through Rows as 06/30/2025 00:00:00.
        Fill(Of frmInstrumentsAIF)(Nothing, "ComboBox1", "DER_EQD_FINI for Equity derivatives related to financial institutions", "ComboBox3", "AII for ""AII code available""", "TextBox3", "XEUR", "TextBox5", "FDAX", "ComboBox5", "F Future", "ComboBox6", "F Future", "DtPicker2", "2025-06-30", "TextBox6", "0", "txtName", "Dax future", "ComboBox4", "S for short", "TextBox2", "700", "TextBox4", "50")
        ClickCell(fund.GridInstruments, 4, 1)
        Assert.Equal({"AII|XEUR|FDAX|F|F|06/30/2025 00:00:00|S|50"}, Rows("SELECT InstrumentCodeType, AIIExchangeCode, AIIProductCode, AIIDerivativeType, AIIPutCallIdentifier, AIIExpiryDate, PositionType, ShortPositionHedgingRate FROM AIFMainInstrumentsTraded WHERE Ranking=2"))
        ' Column 5 resets rank 2 to an empty NTA_NTA_NOTA row with a zero value, and the grid
        ' keeps all five rows.
        ClickCell(fund.GridInstruments, 5, 1)
        Assert.Equal({"SEC_LEQ_IFIN", "ISIN", "CY0000000001", "Bank shares", "L", "1,500"}, seen)
        Assert.Contains("The ISIN code is not valid. It should be 12 characters.", Messages)
        Assert.Equal({"1|SEC_LEQ_IFIN|Bank shares|CY0000000001|1500", "2|NTA_NTA_NOTA|||0"}, Rows("SELECT Ranking, SubAssetType, InstrumentName, ISINInstrumentIdentification, PositionValue FROM AIFMainInstrumentsTraded WHERE Ranking<3 ORDER BY Ranking"))
        Assert.Equal({"SEC_LEQ_IFIN", "NTA_NTA_NOTA", "NTA_NTA_NOTA", "NTA_NTA_NOTA", "NTA_NTA_NOTA"}, Cells(fund.GridInstruments, "InstType"))
        Assert.Equal("Bank shares", Cells(fund.GridInstruments, "InstName")(0))
        Finish(main, fund)
    End Sub

    <Fact>
    Public Sub PrincipalExposuresEditAndReset()
        Dim main As frmAIFM = Nothing
        Dim fund = OpenFund(main)
        Dim seen As New List(Of String)
        ' The rate high is refused as missing; the second dialog adds a long position at rank 1
        ' and the third, opened on the same row, turns it short.
        Fill(Of frmPrincipalExposures)(Nothing, "ComboBox1", "SEC for Securities", "ComboBox3", "SEC_CSH_CODP for Certificates of deposit", "ComboBox4", "L for long", "TextBox1", "1000", "TextBox2", "high")
        ClickCell(fund.GridExposures, 9, 0)
        Fill(Of frmPrincipalExposures)(Nothing, "ComboBox1", "SEC for Securities", "ComboBox3", "SEC_CSH_CODP for Certificates of deposit", "ComboBox4", "L for long", "TextBox1", "1000", "TextBox2", "12.5")
        ClickCell(fund.GridExposures, 9, 0)
        Fill(Of frmPrincipalExposures)(seen, "ComboBox1", "SEC", "ComboBox3", "SEC_CSH_CODP", "ComboBox4", "S", "TextBox1", "1000", "TextBox2", "12.5")
        ClickCell(fund.GridExposures, 9, 0)
        Fill(Of frmPrincipalExposures)(Nothing, "ComboBox1", "DER for Derivatives", "ComboBox3", "DER_FEX_INVT for FX for investment purposes", "ComboBox4", "S for short", "TextBox1", "200", "TextBox2", "3")
        ' Rank 2 is filled and then reset by column 10, back to NTA with empty sub-asset and
        ' position type and zero amount and rate.
        ClickCell(fund.GridExposures, 9, 1)
        ClickCell(fund.GridExposures, 10, 1)
        Assert.Equal({"SEC", "SEC_CSH_CODP", "L", "1000", "12.5"}, seen)
        Assert.Contains("You have to specify the Aggregated Value Rate.", Messages)
        Assert.Equal({"1|SEC|SEC_CSH_CODP|S|1000|12.5", "2|NTA|||0|0"}, Rows("SELECT Ranking, AssetMacroType, SubAssetType, PositionType, AggregatedValueAmount, AggregatedValueRate FROM AIFPrincipalExposures WHERE Ranking<3 ORDER BY Ranking"))
        Assert.Equal({"SEC", "NTA"}, Cells(fund.GridExposures, "ExpAssetType").Take(2))
        Assert.Equal("S", Cells(fund.GridExposures, "ExpPositionType")(0))
        Finish(main, fund)
    End Sub

    <Fact>
    Public Sub PortfolioConcentrationsEditAndReset()
        Dim main As frmAIFM = Nothing
        Dim fund = OpenFund(main)
        Dim seen As New List(Of String)
        ' A MIC market with an empty code is refused; the XXX market of rank 2 needs no code, and
        ' TextBox1 is not set for it.
        Fill(Of frmPortfolioConcentrations)(Nothing, "ComboBox3", "SEC_LEQ for Listed equities", "ComboBox4", "L for long", "ComboBox1", "MIC for markets with MIC codes", "TextBox1", "", "TextBox2", "2000", "TextBox3", "7.5")
        ClickCell(fund.GridPortfolio, 10, 0)
        Fill(Of frmPortfolioConcentrations)(Nothing, "ComboBox3", "SEC_LEQ for Listed equities", "ComboBox4", "L for long", "ComboBox1", "MIC for markets with MIC codes", "TextBox1", "XNAS", "TextBox2", "2000", "TextBox3", "7.5")
        ClickCell(fund.GridPortfolio, 10, 0)
        Fill(Of frmPortfolioConcentrations)(seen, "ComboBox3", "SEC_LEQ", "ComboBox4", "L", "ComboBox1", "MIC", "TextBox1", "XLON", "TextBox2", "2000", "TextBox3", "7.5")
        ClickCell(fund.GridPortfolio, 10, 0)
        Fill(Of frmPortfolioConcentrations)(Nothing, "ComboBox3", "SEC_LEQ for Listed equities", "ComboBox4", "S for short", "ComboBox1", "XXX for instruments that are not traded on a specific market", "TextBox2", "300", "TextBox3", "1")
        ClickCell(fund.GridPortfolio, 10, 1)
        ClickCell(fund.GridPortfolio, 11, 1)
        Assert.Equal({"SEC_LEQ", "L", "MIC", "XNAS", "2000", "7.5"}, seen)
        Assert.Contains("You have to specify the Market Code for Type MIC.", Messages)
        Assert.Equal({"1|SEC_LEQ|MIC|XLON|2000|7.5", "2|NTA_NTA|||0|0"}, Rows("SELECT Ranking, AssetType, MarketType, MarketCode, AggregatedValueAmount, AggregatedValueRate FROM AIFPortfolioConcentrations WHERE Ranking<3 ORDER BY Ranking"))
        ' The reset row shows an empty market and the asset type NTA_NTA, as stored.
        Assert.Equal({"XLON", ""}, Cells(fund.GridPortfolio, "PortMarket").Take(2))
        Assert.Equal("NTA_NTA", Cells(fund.GridPortfolio, "PortAssetType")(1))
        Finish(main, fund)
    End Sub

    <Fact>
    Public Sub PrincipalMarketsEditAndReset()
        Dim main As frmAIFM = Nothing
        Dim fund = OpenFund(main)
        Dim seen As New List(Of String)
        ' A value that is not a number is refused as missing.
        Fill(Of frmMarkets)(Nothing, "ComboBox1", "MIC for markets with MIC codes", "TextBox1", "XLON", "TextBox2", "lots")
        ClickCell(fund.GridMarkets, 4, 0)
        Fill(Of frmMarkets)(Nothing, "ComboBox1", "MIC for markets with MIC codes", "TextBox1", "XLON", "TextBox2", "5000")
        ClickCell(fund.GridMarkets, 4, 0)
        ' lblRank is read for seen and set to the same 1, so the edit dialog is shown for rank 1.
        Fill(Of frmMarkets)(seen, "lblRank", "1", "ComboBox1", "MIC", "TextBox1", "XNAS", "TextBox2", "5000")
        ClickCell(fund.GridMarkets, 4, 0)
        Fill(Of frmMarkets)(Nothing, "ComboBox1", "OTC for OTC transactions", "TextBox2", "100")
        ClickCell(fund.GridMarkets, 4, 1)
        ClickCell(fund.GridMarkets, 5, 1)
        Assert.Equal({"1", "MIC", "XLON", "5000"}, seen)
        Assert.Contains("You have to specify the Value.", Messages)
        ' This table holds exactly three ranks, read here without a Ranking filter; the reset rank
        ' 2 shows as NOT with no code and zero, like the untouched rank 3.
        Assert.Equal({"1|MIC|XNAS|5000", "2|NOT||0", "3|NOT||0"}, Rows("SELECT Ranking, MarketType, MarketCode, AggregatedValueAmount FROM AIFPrincipalMarket ORDER BY Ranking"))
        Assert.Equal({"MIC", "NOT", "NOT"}, Cells(fund.GridMarkets, "MkType"))
        Assert.Equal("XNAS", Cells(fund.GridMarkets, "MkCode")(0))
        Finish(main, fund)
    End Sub

    <Fact>
    Public Sub BorrowingSourcesEditAndReset()
        Dim main As frmAIFM = Nothing
        Dim fund = OpenFund(main)
        Dim seen As New List(Of String)
        Fill(Of frmLevSources)(Nothing, "txtName", "Lender", "txtBIC", "BANK", "TextBox3", "3000")
        ClickCell(fund.GridLevSources, 6, 0)
        Fill(Of frmLevSources)(Nothing, "txtName", "Lender", "txtBIC", "BANKCY2NXXX", "TextBox3", "3000")
        ClickCell(fund.GridLevSources, 6, 0)
        ' seen shows the flag combo at 1 and the name Lender that the previous dialog saved; the
        ' edit keeps the flag and renames the source.
        Fill(Of frmLevSources)(seen, "ComboBox2", "1", "txtName", "Lender One", "txtBIC", "BANKCY2NXXX", "TextBox3", "3000")
        ClickCell(fund.GridLevSources, 6, 0)
        Fill(Of frmLevSources)(Nothing, "txtName", "Lender Two", "TextBox3", "100")
        ClickCell(fund.GridLevSources, 6, 1)
        ClickCell(fund.GridLevSources, 7, 1)
        Assert.Equal({"1", "Lender", "BANKCY2NXXX", "3000"}, seen)
        Assert.Contains("The BIC code is not valid. It should be 11 characters.", Messages)
        ' The flag is stored as 1 or 0 and the grid shows it as TRUE or FALSE; rank 2, added
        ' without a BIC, is reset to flag 0 with empty name and BIC.
        Assert.Equal({"1|1|Lender One|BANKCY2NXXX|3000", "2|0|||0"}, Rows("SELECT Ranking, BorrowingSourceFlag, BorrowingSourceEntityName, EntityIdentificationBIC, LeverageAmount FROM AIFBorrowingSource WHERE Ranking<3 ORDER BY Ranking"))
        Assert.Equal({"TRUE", "FALSE"}, Cells(fund.GridLevSources, "LevSourcesFlag").Take(2))
        Assert.Equal("Lender One", Cells(fund.GridLevSources, "LevSourcesName")(0))
        Finish(main, fund)
    End Sub

    <Fact>
    Public Sub Identification2UpdateKeepsAndRefusesBadCurrency()
        Dim main As frmAIFM = Nothing
        Dim fund = OpenFund(main)
        fund.TextBox41.Text = "1000000"
        ' EURO is refused as a missing base currency, and the save writes nothing: the currency
        ' stays empty and AIFSectionP1 stays 0.
        fund.TextBox40.Text = "EURO"
        fund.TextBox8.Text = "900000"
        fund.TextBox9.Text = "CY"
        fund.ComboBox2.SelectedIndex = 0
        Click(fund.Button6)
        Assert.Equal({"You have to specify the Base Currency."}, Messages)
        Assert.Equal({"|0"}, Rows("SELECT AIFBaseCurrencyDescriptionBaseCurrency, AIFSectionP1 FROM AIFs"))
        ' Lower-case usd is accepted and comes back as USD.
        fund.TextBox40.Text = "usd"
        fund.ComboBox1.Text = "ECB"
        fund.TextBox42.Text = "1.1"
        Click(fund.Button6)
        fund.Close()
        fund = New frmFund(False, "AIF12", "Q1")
        fund.Show()
        ' Reopened from the database, amounts show with thousands separators (1000000 as
        ' 1,000,000), and ComboBox2 at index 0 reads HFND.
        Assert.Equal({"USD", "ECB", "1.1", "1,000,000", "900,000", "CY", "HFND"}, {fund.TextBox40.Text, fund.ComboBox1.Text, fund.TextBox42.Text, fund.TextBox41.Text, fund.TextBox8.Text, fund.TextBox9.Text, fund.ComboBox2.Text})
        ' A save that is kept sets AIFSectionP1 to 1.
        Assert.Equal({"1"}, Rows("SELECT AIFSectionP1 FROM AIFs"))
        Finish(main, fund)
    End Sub

    <Fact>
    Public Sub Principal2UpdateKeepsAndRefusesBadRate()
        Dim main As frmAIFM = Nothing
        Dim fund = OpenFund(main)
        ' With ComboBox2 at index 1, Principal 2 demands a Position Size Type; ExportTests saves
        ' this section with ComboBox2 at 0 and ComboBox3 untouched.
        fund.ComboBox2.SelectedIndex = 1
        fund.TextBox48.Text = "ten"
        fund.TextBox49.Text = "60"
        fund.TextBox50.Text = "40"
        Click(fund.Button8)
        fund.ComboBox3.SelectedIndex = 1
        Click(fund.Button8)
        Assert.Equal({"You have to specify the Position Size Type.", "You have to specify the Main Beneficial Owners Rate."}, Messages)
        ' Both refusals leave the row unchanged: no position size and AIFSectionP3 still 0.
        Assert.Equal({"|0"}, Rows("SELECT TypicalPositionSize, AIFSectionP3 FROM AIFs"))
        fund.TextBox48.Text = "10.5"
        Click(fund.Button8)
        fund.Close()
        fund = New frmFund(False, "AIF12", "Q1")
        fund.Show()
        ' ComboBox3 at index 1 shows as SMALL after the reopen, and the rates come back as typed.
        Assert.Equal({"SMALL", "10.5", "60", "40"}, {fund.ComboBox3.Text, fund.TextBox48.Text, fund.TextBox49.Text, fund.TextBox50.Text})
        Assert.Equal({"1"}, Rows("SELECT AIFSectionP3 FROM AIFs"))
        Finish(main, fund)
    End Sub

    <Fact>
    Public Sub NewFundShowsInMainListOnClose()
        Dim main = OpenMain()
        SaveHeader(main)
        ' The handler fills the new-fund window that cmdNewFund opens, saves it with cmdOK and
        ' closes it, and the main grid is checked only after that close.
        Answer(Sub(f)
                   Dim fund = CType(f, frmFund)
                   fund.DtPicker1.Value = New Date(2024, 1, 1)
                   fund.DtPicker3.Value = New Date(2024, 3, 31)
                   fund.DtPicker2.Value = New Date(2020, 5, 1)
                   fund.ComboBox9.SelectedIndex = 0
                   fund.ComboBox5.Text = "2024"
                   fund.ComboBox16.SelectedIndex = 0
                   fund.ComboBox8.SelectedIndex = 1
                   fund.ComboBox6.SelectedIndex = 1
                   fund.TextBox1.Text = "CY"
                   fund.txtCode.Text = "AIF34"
                   fund.txtName.Text = "Fund AIF34"
                   fund.cmdOK.PerformClick()
                   fund.Close()
               End Sub)
        main.ComboBox1.SelectedIndex = 0
        Click(main.cmdNewFund)
        Assert.Equal({"AIF34"}, Cells(main.GridFunds, "FndCode"))
        Assert.Equal({"Fund AIF34"}, Cells(main.GridFunds, "FndName"))
        ' The handler already closed the fund window, so Finish gets no fund to close.
        Finish(main, Nothing)
    End Sub

    ''' <summary>Closes the windows and checks that every dialog was answered as the test planned.</summary>
    Private Sub Finish(ByVal main As frmAIFM, ByVal fund As frmFund)
        If fund IsNot Nothing Then fund.Close()
        main.Close()
        ' Only the prefixes are matched, so any report of a failed step or an unexpected dialog
        ' fails the test, while the validation messages the test expected do not.
        Assert.DoesNotContain(Messages, Function(m) m.StartsWith("Step failed") OrElse m.StartsWith("Unexpected dialog"))
    End Sub

End Class
