Imports System.Xml

''' <summary>
''' The main window's XML exports: each writes its file into ExportFiles under the
''' next file number, the file passes the schema check and the number is recorded in AIFM; an
''' export that the code refuses shows its message and leaves no file and no number behind.
''' </summary>
Public Class ExportTests

    ''' <summary>
    ''' A fresh database with the AIFM header saved, the AIFM Details saved in USD, and funds AIF7
    ''' and AIF8 (content type 1) whose Identification, Identification 2, Principal and Principal 2
    ''' sections were saved with their Update buttons; Principal 2 is not saved for skipP3.
    ''' </summary>
    Private Function Setup(Optional ByVal skipP3 As String = "") As frmAIFM
        Dim main = OpenMain()
        SaveHeader(main)
        SaveDetails(main, "1100000")
        ' Funds are saved AIF8 first, yet the AIF exports below list AIF7 before AIF8, so their
        ' record order does not follow the order of saving.
        For Each code In {"AIF8", "AIF7"}
            Dim fund = NewFund(main, code, 1)
            ' Each fund goes through four Update buttons in turn: Button7 for Identification,
            ' Button6 for Identification 2, Button9 for Principal and, through SavePrincipal2,
            ' Button8 for Principal 2.
            fund.ComboBox7.SelectedIndex = 2
            Click(fund.Button7)
            fund.TextBox40.Text = "EUR"
            fund.TextBox41.Text = "500000"
            ' TextBox8's 450000 is the value the AIF export reports as AIFNetAssetValue for each
            ' fund.
            fund.TextBox8.Text = "450000"
            fund.ComboBox2.SelectedIndex = 0
            Click(fund.Button6)
            For Each box In {fund.TextBox14, fund.TextBox15, fund.TextBox17, fund.TextBox18, fund.TextBox19, fund.TextBox20, fund.TextBox21}
                box.Text = "0"
            Next
            ' Seven rate boxes stay at 0 and TextBox16 takes 100, which the AIF export writes as
            ' EuropeNAVRate.
            fund.TextBox16.Text = "100"
            Click(fund.Button9)
            ' Leaving Principal 2 unsaved for one fund is what makes the AIF export refuse in the
            ' incomplete-section test.
            If code <> skipP3 Then SavePrincipal2(fund)
            fund.Close()
        Next
        ' Setup's own success messages are dropped, so each test's Assert.Equal on Messages sees
        ' only what the export shows.
        Messages.Clear()
        Return main
    End Function

    ''' <summary>AIFM Details: AuM of 1,000,000 EUR given in USD at the ECB rate 1.1.</summary>
    Private Shared Sub SaveDetails(ByVal main As frmAIFM, ByVal amountInUsd As String)
        main.TextBox4.Text = "1000000"
        ' 1100000 is 1000000 times the rate 1.1 and is accepted; the refusal test passes 1000000
        ' instead and gets the inconsistency message.
        main.TextBox41.Text = amountInUsd
        main.TextBox40.Text = "USD"
        main.ComboBox7.SelectedIndex = 0
        main.TextBox42.Text = "1.1"
        Click(main.cmdOK3)
    End Sub

    Private Shared Sub SavePrincipal2(ByVal fund As frmFund)
        fund.TextBox48.Text = "10"
        fund.TextBox49.Text = "100"
        fund.TextBox50.Text = "0"
        Click(fund.Button8)
    End Sub

    Private Shared Function FileName(ByVal kind As String) As String
        ' The six-digit part is the file number: on a fresh database AIFMLastFileNo is 0, so the
        ' first kept export takes 000001; the last part is the current year's two digits.
        Return "AIFM7_" & kind & "_CY_000001_" & Format(Now, "yy") & ".xml"
    End Function

    Private Shared Function Written() As String()
        ' Only .xml names are listed, so the schemas kept in the same folder, such as
        ' AIFMD_DATMAN_V1.2.xsd, never count as written files.
        Return Directory.GetFiles(Application.StartupPath & "/ExportFiles", "*.xml").Select(Function(f) Path.GetFileName(f)).ToArray()
    End Function

    ''' <summary>The text of every element of that name in the written file.</summary>
    Private Shared Function Values(ByVal name As String, ByVal element As String) As String()
        Dim doc As New XmlDocument
        doc.Load(Application.StartupPath & "/ExportFiles/" & name)
        ' GetElementsByTagName returns matches in document order, so a file with one record per
        ' fund gives one value per fund in the file's order.
        Return doc.GetElementsByTagName(element).Cast(Of XmlNode).Select(Function(n) n.InnerText).ToArray()
    End Function

    ''' <summary>The file number recorded in AIFM, read after a restart (a kept export closes the window).</summary>
    Private Shared Function LastFileNo() As Integer
        Dim main = OpenMain(fresh:=False)
        Dim n = CInt(Query("SELECT AIFMLastFileNo FROM AIFM").Rows(0)(0))
        main.Close()
        Return n
    End Function

    <Fact>
    Public Sub AifmFileIsWrittenWithTheManagersValuesAndItsNumberRecorded()
        Dim main = Setup()
        ' ToolStripButton1 writes the AIFM file (kind DATMAN); ToolStripButton6 in the next test
        ' writes the AIF file (kind DATAIF).
        main.ToolStripButton1.PerformClick()
        Dim name = FileName("DATMAN")
        Assert.Equal({"Succesfully created file " & name & "."}, Messages)
        Assert.Equal({name}, Written())
        Assert.Equal({"AIFM7"}, Values(name, "AIFMNationalCode"))
        Assert.Equal({"Manager Ltd"}, Values(name, "AIFMName"))
        Assert.Equal({"2024-03-31"}, Values(name, "ReportingPeriodEndDate"))
        ' The three AuM values come as SaveDetails entered them: 1000000 in euro, 1100000 in USD
        ' and the rate 1.1.
        Assert.Equal({"1000000"}, Values(name, "AUMAmountInEuro"))
        Assert.Equal({"1100000"}, Values(name, "AUMAmountInBaseCurrency"))
        Assert.Equal({"1.1"}, Values(name, "FXEURRate"))
        Assert.Equal(1, LastFileNo())
    End Sub

    <Fact>
    Public Sub AifFileIsWrittenWithOneRecordPerFundAndItsNumberRecorded()
        Dim main = Setup()
        main.ToolStripButton6.PerformClick()
        Dim name = FileName("DATAIF")
        Assert.Equal({"Succesfully created file " & name & "."}, Messages)
        Assert.Equal({name}, Written())
        Assert.Equal({"AIF7", "AIF8"}, Values(name, "AIFNationalCode"))
        Assert.Equal({"AIFM7", "AIFM7"}, Values(name, "AIFMNationalCode"))
        Assert.Equal({"450000", "450000"}, Values(name, "AIFNetAssetValue"))
        Assert.Equal({"100", "100"}, Values(name, "EuropeNAVRate"))
        Assert.Equal(1, LastFileNo())
    End Sub

    <Fact>
    Public Sub AifmCancelFileIsWrittenAndItsNumberRecorded()
        Dim main = Setup()
        main.AIFMCancelFileToolStripMenuItem.PerformClick()
        Dim name = FileName("DATMAN")
        Assert.Equal({"Succesfully created file " & name & "."}, Messages)
        Assert.Equal({name}, Written())
        Assert.Equal({"AIFM7"}, Values(name, "CancelledAIFMNationalCode"))
        Assert.Equal({"Q1"}, Values(name, "CancelledReportingPeriodType"))
        Assert.Equal({"2024"}, Values(name, "CancelledReportingPeriodYear"))
        Assert.Equal({"C"}, Values(name, "CancelledRecordFlag"))
        Assert.Equal(1, LastFileNo())
    End Sub

    <Fact>
    Public Sub AifCancelFileIsWrittenWithOneRecordPerFundAndItsNumberRecorded()
        Dim main = Setup()
        main.CreateAIFCancelFileToolStripMenuItem.PerformClick()
        Dim name = FileName("DATAIF")
        Assert.Equal({"Succesfully created file " & name & "."}, Messages)
        Assert.Equal({name}, Written())
        Assert.Equal({"AIF7", "AIF8"}, Values(name, "CancelledAIFNationalCode"))
        Assert.Equal({"AIFM7", "AIFM7"}, Values(name, "CancelledAIFMNationalCode"))
        Assert.Equal({"C", "C"}, Values(name, "CancelledRecordFlag"))
        Assert.Equal(1, LastFileNo())
    End Sub

    <Fact>
    Public Sub AifFileIsRefusedWhileAFundSectionIsIncompleteAndThenTakesTheSameNumber()
        Dim main = Setup(skipP3:="AIF8")
        main.ToolStripButton6.PerformClick()
        Assert.Equal({"You have to complete the Principal 2 section for fund AIF8"}, Messages)
        Assert.Empty(Written())
        ' Read straight from the database rather than through LastFileNo: a refused export leaves
        ' the main window open, which the second click below relies on.
        Assert.Equal(0, CInt(Query("SELECT AIFMLastFileNo FROM AIFM").Rows(0)(0)))
        ' The fund is reopened by its code and quarter so its Principal 2 section can be saved;
        ' Messages is then cleared so only the retry's message is checked.
        Dim fund As New frmFund(False, "AIF8", "Q1")
        fund.Show()
        SavePrincipal2(fund)
        fund.Close()
        Messages.Clear()
        main.ToolStripButton6.PerformClick()
        Assert.Equal({"Succesfully created file " & FileName("DATAIF") & "."}, Messages)
        ' The retry gets 000001, the number the refused attempt did not use up.
        Assert.Equal({FileName("DATAIF")}, Written())
    End Sub

    <Fact>
    Public Sub ManagerExportsAreRefusedUntilTheirSectionsAreCompleteAndConsistentLeavingNoFile()
        Dim main = OpenMain()
        main.AIFMCancelFileToolStripMenuItem.PerformClick()
        SaveHeader(main)
        main.ToolStripButton1.PerformClick()
        main.ToolStripButton6.PerformClick()
        SaveDetails(main, "1000000")
        main.ToolStripButton1.PerformClick()
        ' A code typed over the saved one, without Update, matches no AIFM row.
        main.txtCode.Text = "AIFM8"
        main.ToolStripButton1.PerformClick()
        main.AIFMCancelFileToolStripMenuItem.PerformClick()
        main.txtCode.Text = "AIFM7"
        ' The DATMAN schema is renamed for one click so the cancel export fails its schema check;
        ' Finally puts it back even if the click throws, since this test's last export needs it.
        Dim schema = Application.StartupPath & "/ExportFiles/AIFMD_DATMAN_V1.2.xsd"
        File.Move(schema, schema & ".off")
        Try
            main.AIFMCancelFileToolStripMenuItem.PerformClick()
        Finally
            File.Move(schema & ".off", schema)
        End Try
        ' One message per step, in order: no header, header saved, no AIFM Details, no funds,
        ' details saved with 1000000, inconsistent AuM, two No data found for the unsaved code
        ' AIFM8 (AIFM file, then cancel file), and the schema message once AIFM7 is back.
        Assert.Equal({"You have to complete the Header section.",
                      "AIFMD details succesfully updated in database.",
                      "You have to complete the AIFM Details section.",
                      "No Funds found.",
                      "AIFMD details succesfully updated in database.",
                      "The total AuM amount in base currency is not consistent with the  total AuM amount in Euro.",
                      "No data found in database.",
                      "No data found in database.",
                      "The XML schema name is incorrect."}, Messages)
        Assert.Empty(Written())
        Assert.Equal(0, CInt(Query("SELECT AIFMLastFileNo FROM AIFM").Rows(0)(0)))
        ' No refused export used up a file number.
        main.AIFMCancelFileToolStripMenuItem.PerformClick()
        Assert.Equal({FileName("DATMAN")}, Written())
    End Sub

End Class
