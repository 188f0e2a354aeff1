''' <summary>
''' Tests of the main window, driven through the Harness module: OpenMain starts each test on a
''' freshly created database, and OpenMain(fresh:=False) reopens the same database so that what was
''' saved can be checked as the window loads it. A click that opens a modal dialog blocks until the
''' dialog closes, so each test queues its dialog steps with Answer before the click, and the
''' Harness timer runs them in order. Every message box is answered and its text kept in Messages,
''' which the tests compare at the end. The tests share one database file, so they run one at a
''' time.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsTheAifmRecordItsGridsAssumptionsAndFunds()
        Dim main = OpenMain()
        ' Rows are written straight into the database, behind the window's back, so that the
        ' reopened window has to show them from its start-up load alone.
        Query("UPDATE AIFM SET AIFMcode='AIFM3',AIFMName='Alpha Managers',AIFMFivePrincipalMarketMarketCodeType2='MIC',AIFMFivePrincipalMarketMarketCode2='XLON',AIFMFivePrincipalMarketAggregatedValueAmount2=700")
        Query("INSERT INTO AIFMAssumptions (QuestionNumber,AssumptionDescription) VALUES (4,'Valued at cost')")
        Query("INSERT INTO AIFs (AIFcode,AIFName) VALUES ('AIF5','Beta Fund')")
        main.Close()

        main = OpenMain(fresh:=False)
        Assert.Equal("AIFM3", main.txtCode.Text)
        Assert.Equal("Alpha Managers", main.txtName.Text)
        ' Only market slot 2 was set, and it shows at row index 1; the other four rows read NOT.
        Assert.Equal({"NOT", "MIC", "NOT", "NOT", "NOT"}, Cells(main.GridMarkets, "MkType"))
        Assert.Equal("XLON", Cells(main.GridMarkets, "MkCode")(1))
        Assert.Equal(Enumerable.Repeat("NTA_NTA_NOTA", 5), Cells(main.GridInstruments, "InstType"))
        Assert.Equal({"Valued at cost"}, Cells(main.GridAssumptions, "AssDescription"))
        Assert.Equal({"Beta Fund"}, Cells(main.GridFunds, "FndName"))
        Assert.Empty(Messages)
        main.Close()
    End Sub

    <Fact>
    Public Sub HeaderUpdateSavesAndRefusesAnEmptyName()
        Dim main = OpenMain()
        SaveHeader(main)
        main.txtName.Text = ""
        Click(main.cmdOK2)
        ' The first message comes from SaveHeader's save; the second is the refusal of the emptied
        ' name. The reopened window still shows the saved name.
        Assert.Equal({"AIFMD details succesfully updated in database.", "You have to specify the AIFM Name."}, Messages)
        main.Close()

        main = OpenMain(fresh:=False)
        Assert.Equal("AIFM7", main.txtCode.Text)
        Assert.Equal("Manager Ltd", main.txtName.Text)
        Assert.Equal("2024", main.ComboBox2.Text)
        Assert.Equal(New Date(2024, 3, 31), main.DtPicker3.Value.Date)
        ' Nothing in this test types INIT; it is the filing type stored by these header saves.
        Assert.Equal("INIT", Query("SELECT AIFMFilingType FROM AIFM").Rows(0)(0))
        main.Close()
    End Sub

    <Fact>
    Public Sub HeaderUpdateRefusesAnUnacceptableCodeAndAnOldYear()
        Dim main = OpenMain()
        SaveHeader(main)
        main.txtCode.Text = "AIFM1234"
        Click(main.cmdOK2)
        main.txtCode.Text = "AIFM7"
        main.ComboBox2.Text = "2012"
        Click(main.cmdOK2)
        ' Skip(1) drops SaveHeader's success message, leaving one refusal per failed click. Year
        ' 2012 is refused even though a year is given.
        Assert.Equal({"The AIFM CySEC code is not acceptable.", "You have to specify the Reporting period Year."}, Messages.Skip(1))
        main.Close()
    End Sub

    <Fact>
    Public Sub DetailsUpdateSavesAndRefusesAMissingAmount()
        Dim main = OpenMain()
        main.TextBox4.Text = "1200000"
        main.TextBox41.Text = "1300000"
        main.TextBox40.Text = "USD"
        main.ComboBox7.Text = "OTH"
        main.TextBox43.Text = "Own rate"
        ' The rate is typed with a decimal comma, and it is read back as 1.08.
        main.TextBox42.Text = "1,08"
        main.txtLEI.Text = "12345678901234567890"
        Click(main.cmdOK3)
        main.TextBox4.Text = ""
        Click(main.cmdOK3)
        Assert.Equal({"AIFMD details succesfully updated in database.", "You have to specify the Amount in Euro."}, Messages)
        main.Close()

        main = OpenMain(fresh:=False)
        ' When reloaded, the amount is shown with thousands separators, not as it was typed.
        Assert.Equal("1,200,000", main.TextBox4.Text)
        Assert.Equal("USD", main.TextBox40.Text)
        Assert.Equal("OTH", main.ComboBox7.Text)
        Assert.Equal("Own rate", main.TextBox43.Text)
        Assert.Equal(1.08, CDbl(Query("SELECT AIFMBaseCurrencyDescriptionFXEURRate FROM AIFM").Rows(0)(0)))
        Assert.Equal("12345678901234567890", main.txtLEI.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub DetailsUpdateRefusesAForeignCurrencyWithoutRateTypeAndAShortBic()
        Dim main = OpenMain()
        main.TextBox4.Text = "100"
        main.TextBox41.Text = "100"
        main.TextBox40.Text = "GBP"
        Click(main.cmdOK3)
        main.TextBox40.Text = "EUR"
        main.txtBIC.Text = "ABCDEF"
        Click(main.cmdOK3)
        Assert.Equal({"You have to specify the Reference Rate Type.", "The BIC code is not valid. It should be 11 characters."}, Messages)
        ' Both updates were refused, and AIFMSectionB still reads 0 from the fresh database.
        Assert.Equal(0, CInt(Query("SELECT AIFMSectionB FROM AIFM").Rows(0)(0)))
        main.Close()
    End Sub

    ''' <summary>
    ''' Queues one answer for the markets dialog. A refused OK leaves the dialog open and a message
    ''' in Messages, so it is closed here to let the blocked ClickCell return.
    ''' </summary>
    Private Shared Sub EditMarket(ByVal type As String, ByVal code As String, ByVal value As String)
        Answer(Sub(f)
                   Dim m = CType(f, frmMarkets)
                   m.ComboBox1.Text = type
                   m.TextBox1.Text = code
                   m.TextBox2.Text = value
                   m.cmdOK.PerformClick()
                   If m.Visible Then m.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub MarketsAreEditedResetAndAMicWithoutCodeRefused()
        Dim main = OpenMain()
        ' Each answer is queued before the click that opens its dialog. Column 4 edits the market
        ' of that row.
        EditMarket("MIC", "XPAR", "5000")
        ClickCell(main.GridMarkets, 4, 0)
        EditMarket("OTC", "", "300")
        ClickCell(main.GridMarkets, 4, 2)
        ' MIC without a code is refused, so row 3 stays NOT after reopening.
        EditMarket("MIC", "", "10")
        ClickCell(main.GridMarkets, 4, 3)
        main.Close()

        main = OpenMain(fresh:=False)
        Assert.Equal({"MIC", "NOT", "OTC", "NOT", "NOT"}, Cells(main.GridMarkets, "MkType"))
        Assert.Equal("XPAR", Cells(main.GridMarkets, "MkCode")(0))
        Assert.Equal(300.0, CDbl(main.GridMarkets.Rows(2).Cells("MkValue").Value))
        ' Column 5 resets the row: its type goes back to NOT and, in the database, its code to
        ' empty and its amount to 0.
        ClickCell(main.GridMarkets, 5, 0)
        Assert.Equal({"NOT", "NOT", "OTC", "NOT", "NOT"}, Cells(main.GridMarkets, "MkType"))
        Dim row = Query("SELECT AIFMFivePrincipalMarketMarketCode1,AIFMFivePrincipalMarketAggregatedValueAmount1 FROM AIFM").Rows(0)
        Assert.Equal("", row(0))
        Assert.Equal(0.0, CDbl(row(1)))
        main.Close()
    End Sub

    <Fact>
    Public Sub InstrumentsAreEditedAndReset()
        Dim main = OpenMain()
        ' This choice is accepted, so OK closes the dialog and no visibility check is needed.
        Answer(Sub(f)
                   Dim i = CType(f, frmInstruments)
                   i.ComboBox1.Text = "SEC_LEQ_IFIN listed equities"
                   i.TextBox2.Text = "2500"
                   i.cmdOK.PerformClick()
               End Sub)
        ' Column 3 edits an instrument and column 4 resets it. Only the first word of the chosen
        ' text, SEC_LEQ_IFIN, is kept in both grid and database.
        ClickCell(main.GridInstruments, 3, 1)
        Assert.Equal("SEC_LEQ_IFIN", Cells(main.GridInstruments, "InstType")(1))
        Assert.Equal("SEC_LEQ_IFIN", Query("SELECT AIFMPrincipalInstrumentsSubAssetType2 FROM AIFM").Rows(0)(0))
        ClickCell(main.GridInstruments, 4, 1)
        Assert.Equal(Enumerable.Repeat("NTA_NTA_NOTA", 5), Cells(main.GridInstruments, "InstType"))
        main.Close()
    End Sub

    Private Shared Sub AnswerAssumption(ByVal number As String, ByVal text As String)
        Answer(Sub(f)
                   Dim a = CType(f, frmAssumptions)
                   a.TextBox1.Text = number
                   a.TextBox2.Text = text
                   a.cmdOK.PerformClick()
                   If a.Visible Then a.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AssumptionsAreAddedEditedDeletedAndANonNumericNumberRefused()
        Dim main = OpenMain()
        ' Trace: Button1 adds 2 and 1; "x" is refused as not a number; a second 1 is refused as a
        ' duplicate. Then column 2 edits row 0 and column 3 deletes row 1. The final single row,
        ' question 1 revised, shows that row 0 held question 1 and row 1 held question 2.
        AnswerAssumption("2", "Second")
        Click(main.Button1)
        AnswerAssumption("1", "First")
        Click(main.Button1)
        AnswerAssumption("x", "Bad")
        Click(main.Button1)
        AnswerAssumption("1", "Again")
        Click(main.Button1)
        AnswerAssumption("1", "First, revised")
        ClickCell(main.GridAssumptions, 2, 0)
        ClickCell(main.GridAssumptions, 3, 1)
        Assert.Contains("The Question Number is not valid. It should be a number.", Messages)
        Assert.Contains("The Question Number already exists.", Messages)
        Assert.Equal({"First, revised"}, Cells(main.GridAssumptions, "AssDescription"))
        Dim rows = Query("SELECT QuestionNumber,AssumptionDescription FROM AIFMAssumptions")
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal(1, CInt(rows.Rows(0)(0)))
        main.Close()
    End Sub

    <Fact>
    Public Sub FundsAreAddedOpenedAndDeleted()
        Dim main = OpenMain()
        SaveHeader(main)
        ' The fund window opened by cmdNewFund is modal. The step fills and saves it with its own
        ' Click, then closes it so that the main window's click returns and the grid refreshes.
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
                   fund.txtCode.Text = "AIF21"
                   fund.txtName.Text = "Gamma Fund"
                   Click(fund.cmdOK)
                   fund.Close()
               End Sub)
        Click(main.cmdNewFund)
        Assert.Equal({"AIF21"}, Cells(main.GridFunds, "FndCode"))
        Dim shown As String = Nothing
        Answer(Sub(f)
                   shown = CType(f, frmFund).txtName.Text
                   f.Close()
               End Sub)
        ' Column 3 opens the fund for reading; column 4 deletes it from grid and database while
        ' the main window stays open.
        ClickCell(main.GridFunds, 3, 0)
        Assert.Equal("Gamma Fund", shown)
        ClickCell(main.GridFunds, 4, 0)
        Assert.True(main.Visible)
        Assert.Empty(Cells(main.GridFunds, "FndCode"))
        Assert.Equal(0, Query("SELECT * FROM AIFs").Rows.Count)
        main.Close()
    End Sub

    <Fact>
    Public Sub CloseEndsTheMainWindow()
        Dim main = OpenMain()
        ' ToolStripButton5 ends the main window, leaving it disposed.
        main.ToolStripButton5.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutOpensAndCloses()
        Dim main = OpenMain()
        Dim version As String = Nothing
        Answer(Sub(f)
                   version = CType(f, frmAbout).lblVersion.Text
                   CType(f, frmAbout).cmdOK.PerformClick()
               End Sub)
        ' ToolStripButton2 shows About modally. The queued step reads its version label and
        ' presses OK, and no message box appears.
        main.ToolStripButton2.PerformClick()
        main.Close()
        Assert.StartsWith("Version ", version)
        Assert.Empty(Messages)
    End Sub

End Class
