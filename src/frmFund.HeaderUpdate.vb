' Validates the fund header entered on this form and saves it to the AIFs table when OK is
' clicked. Each check stops the save with a message box before any database work starts, so a
' rejected entry leaves the connection untouched. Codes are read from the leading characters of
' combo box text, and the AIF reporting code must fit the range set by AIFMReportingCode. Saving
' runs in one transaction on objConn. NewRecord picks either an UPDATE of the existing row or an
' INSERT plus fixed placeholder rows in seven child tables, and a second UPDATE then writes the
' reporting-period fields in either case.
Partial Public Class frmFund
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks run in screen order and the method returns at the first failure. The transaction is
    ''' opened only after every check passes, and within this call it is then either committed or
    ''' rolled back.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim DTP3 As DateTime
            Dim DTP1 As DateTime
            Dim DTP2 As DateTime
            Dim ContentType As Integer
            Dim LastReportingFlag As Integer
            Dim EEA As Integer
            ' The variable names do not follow the picker numbers: DTP3 holds the start date from
            ' DtPicker1, DTP1 holds the end date from DtPicker3, and DTP2 holds the inception date
            ' from DtPicker2.
            DTP3 = DtPicker1.Value
            DTP1 = DtPicker3.Value
            DTP2 = DtPicker2.Value

            ' A picker still showing the date in this comparison counts as not filled in. The
            ' backslash-escaped slashes give a literal slash whatever the culture's date separator
            ' is, so this test and the SQL date literals below use the same fixed month/day/year
            ' text.
            If Format(DTP3, "MM\/dd\/yyyy") = "01/01/1900" Then
                MsgBox("You have to specify the Report Start Date.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If Format(DTP1, "MM\/dd\/yyyy") = "01/01/1900" Then
                MsgBox("You have to specify the Report End Date.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' These trimmed-length checks protect the Substring calls further down. ComboBox9
            ' needs two characters, ComboBox16 four and ComboBox8 one, so taking those prefixes
            ' cannot run past the end of the text.
            If ComboBox9.Text.Trim.Length < 2 Then
                MsgBox("You have to specify the Reporting period Type.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Exactly four characters are required here; whether they form a number is checked
            ' after all the presence checks.
            If ComboBox5.Text.Trim.Length <> 4 Then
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

            ' Domicile needs at least two characters, and it is saved trimmed, exactly as typed.
            If TextBox1.Text.Trim.Length < 2 Then
                MsgBox("You have to specify the Domicile (country code).", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If txtCode.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the AIF CySEC code.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Only a domicile of CY, in any letter case, runs the extra ValidateFundCode check.
            ' Any other domicile needs only a non-empty code.
            If TextBox1.Text.Trim.ToUpper = "CY" Then
                If Not ValidateFundCode(txtCode.Text) Then
                    MsgBox("The AIF CySEC code is not acceptable.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            If txtName.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the AIF Name.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If TextBox155.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the AIFM CySEC code.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' The manager code goes through ValidateFundManager whatever the domicile is.
            If Not ValidateFundManager(TextBox155.Text) Then
                MsgBox("The AIFM CySEC code is not acceptable.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' The inception date uses the same unset-date test as the start and end dates.
            If Format(DTP2, "MM\/dd\/yyyy") = "01/01/1900" Then
                MsgBox("You have to specify the Inception Date.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' FundCode is the key that every SQL statement below binds to AIFcode.
            FundCode = txtCode.Text.Trim
            Dim txtName1 = txtName.Text.Trim
            ' The period type is the first two characters of the combo text, so an item reading
            ' "AB rest" gives "AB".
            Dim txtRP = ComboBox9.Text.Substring(0, 2)
            Dim txtRY As Integer
            ' The year must be numeric and greater than 2012. "2013" passes, while "2012" or
            ' "20x3" show the year message and stop. A numeric value too large for Integer throws
            ' in CInt and lands in the outer Catch.
            If IsNumeric(ComboBox5.Text.Trim) Then
                If CInt(ComboBox5.Text.Trim) > 2012 Then
                    txtRY = CInt(ComboBox5.Text.Trim)
                Else
                    MsgBox("You have to specify the Reporting period Year.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                MsgBox("You have to specify the Reporting period Year.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' Only the first four characters matter. INIT and AMND fall through with nothing to
            ' do, and anything else stops the save. The same four characters are written as the
            ' filing type by the second UPDATE.
            Select Case ComboBox16.Text.Substring(0, 4)
                Case "INIT"
                Case "AMND"
                Case Else
                    MsgBox("You have to select the Filing Type.", MsgBoxStyle.Critical)
                    Exit Sub
            End Select
            ' Content type is the leading digit, converted implicitly from the one-character
            ' string. Text "3 ..." gives 3, and text that starts with a non-digit is rejected.
            If IsNumeric(ComboBox8.Text.Substring(0, 1)) Then
                ContentType = ComboBox8.Text.Substring(0, 1)
            Else
                MsgBox("You have to specify the Content Type.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' These three values describe a reporting-obligation change. They stay empty or zero
            ' when the matching combo boxes are not filled.
            Dim Frequency As String = ""
            Dim ContentCode As Integer = 0
            Dim Quarter As String = ""

            ' A frequency prefix of "XX" is treated as no frequency and cleared.
            If ComboBox11.Text.Trim.Length >= 2 Then Frequency = ComboBox11.Text.Substring(0, 2)
            If Frequency = "XX" Then Frequency = ""
            ' ContentCode stays 0 unless the text starts with a digit, so 0 also means "not set"
            ' in the test below.
            If ComboBox10.Text.Trim.Length >= 1 Then
                If IsNumeric(ComboBox10.Text.Substring(0, 1)) Then
                    ContentCode = ComboBox10.Text.Substring(0, 1)
                End If
            End If
            If ComboBox12.Text.Trim.Length >= 2 Then Quarter = ComboBox12.Text.Substring(0, 2)
            ' With neither a content code nor a frequency, any chosen quarter is discarded. If
            ' either is set, a quarter becomes mandatory. For example, ContentCode 2 with no
            ' quarter shows the message, while ContentCode 0 with no frequency saves an empty
            ' quarter whatever was picked.
            If ContentCode = 0 And Frequency.Length = 0 Then
                'no reporting obligation change
                Quarter = ""
            Else
                If Quarter.Length = 0 Then
                    MsgBox("You have to specify the Reporting Obligation Change quarter.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            'last reporting
            LastReportingFlag = 0
            ' RadioButton4 checked gives 1 and anything else gives 0, so the assignment above is
            ' only a default.
            If RadioButton4.Checked Then
                LastReportingFlag = 1
            Else
                LastReportingFlag = 0
            End If
            'EEA
            EEA = 1
            ' RadioButton10 checked gives 1 and anything else gives 0, so the initial 1 is always
            ' overwritten.
            If RadioButton10.Checked Then
                EEA = 1
            Else
                EEA = 0
            End If
            'Reporting Code
            Dim ReportingCode As Integer
            ' The reporting code is the text before the first space. InStr is one-based, so "12
            ' abc" gives SpacePos 3 and Substring(0, 2) yields "12". Text with no space (SpacePos
            ' 0) or with a leading space (SpacePos 1) is kept whole and must be numeric as it
            ' stands.
            Dim TempStr As String = ComboBox6.Text
            Dim SpacePos As Integer = InStr(TempStr, " ")
            If SpacePos > 1 Then TempStr = TempStr.Substring(0, SpacePos - 1)
            If IsNumeric(TempStr) Then
                ReportingCode = CInt(TempStr)
                ' The AIF code must fit the range of AIFMReportingCode: 1 needs 1, 2 to 34 need 2
                ' to 5, and anything above 34 needs at least 6. For example, AIF code 20 with
                ' AIFMReportingCode 6 is rejected, and AIF code 40 with AIFMReportingCode 7
                ' passes.
                Select Case ReportingCode
                    Case 1
                        If AIFMReportingCode <> 1 Then
                            MsgBox("The AIFM Reporting Code is not 1. The AIF Reporting Code cannot be 1.", MsgBoxStyle.Critical)
                            Exit Sub
                        End If
                    Case 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34
                        If AIFMReportingCode < 2 Or AIFMReportingCode > 5 Then
                            MsgBox("The AIFM Reporting Code is not between 2 and 5. The AIF Reporting Code cannot be between 2 and 34.", MsgBoxStyle.Critical)
                            Exit Sub
                        End If
                    Case Is > 34
                        If AIFMReportingCode < 6 Then
                            MsgBox("The AIFM Reporting Code is less than 6. The AIF Reporting Code cannot be greater than 34.", MsgBoxStyle.Critical)
                            Exit Sub
                        End If
                End Select
            Else
                MsgBox("You have to specify the Reporting Code.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            'Domicile
            Dim Domicile As String = TextBox1.Text.Trim
            'No reporting flag
            Dim NoReportingFlag As Integer = 0
            ' RadioButton24 sets the no-reporting flag, which is written by the second UPDATE.
            If RadioButton24.Checked Then
                NoReportingFlag = 1
            Else
                NoReportingFlag = 0
            End If

            ' Every command below is created with ObjTrans. An OleDbCommand on a connection with a
            ' pending local transaction must carry that transaction or it fails to execute.
            ' Because of this, the inserts and both updates commit or roll back together.
            Dim ObjTrans As OleDb.OleDbTransaction = objConn.BeginTransaction()
            Try
                Dim AIFS As String
                ' NewRecord decides between updating the existing AIFs row and inserting a new one
                ' with its placeholder rows.
                If Not NewRecord Then
                    ' Text values go through ? parameters. The integers and the inception date are
                    ' concatenated, with the date wrapped in # delimiters in month/day/year order.
                    AIFS = "UPDATE AIFs SET [AIFName]=?" & _
                                              ",[AIFInceptionDate]=#" & Format(DTP2, "MM\/dd\/yyyy") & _
                                              "#,[AIFContentType]=" & ContentType & _
                                              ",[AIFReportingCode]=" & ReportingCode & _
                                              ",[AIFDomicile]=?" & _
                                              ",[AIFLastReportingFlag]=" & LastReportingFlag & _
                                              ",[AIFEEAFlag]=" & EEA & _
                                              " WHERE AIFcode=?;"
                    Dim oledbCmd As New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    ' OleDb binds ? markers by position and ignores parameter names, so the
                    ' AddWithValue order must match the markers: name, domicile, then the code in
                    ' WHERE.
                    oledbCmd.Parameters.AddWithValue("@AIFName", txtName1)
                    oledbCmd.Parameters.AddWithValue("@AIFDomicile", Domicile)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                Else
                    ' The insert writes only the header columns. The reporting-period columns are
                    ' left for the UPDATE that follows this branch.
                    AIFS = "INSERT INTO AIFs (AIFcode,AIFName,AIFInceptionDate,AIFContentType,AIFReportingCode,AIFDomicile,AIFLastReportingFlag,AIFEEAFlag) values (?,?,#" & Format(DTP2, "MM\/dd\/yyyy") & _
                           "#," & ContentType & "," & ReportingCode & ",?," & LastReportingFlag & "," & EEA & ")"
                    Dim oledbCmd As New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    ' Positional binding again: code, name, then domicile, matching the three ?
                    ' markers in the values list.
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.Parameters.AddWithValue("@AIFName", txtName1)
                    oledbCmd.Parameters.AddWithValue("@AIFDomicile", Domicile)
                    oledbCmd.ExecuteNonQuery()
                    'MainInstrumentTraded
                    AIFS = "INSERT INTO AIFMainInstrumentsTraded (AIFcode,SubAssetType,Ranking) values (?,'NTA_NTA_NOTA',1)"
                    ' oledbCmd is replaced by a fresh command for each statement, so each command
                    ' carries exactly one AIFcode parameter for its single ? marker.
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFMainInstrumentsTraded (AIFcode,SubAssetType,Ranking) values (?,'NTA_NTA_NOTA',2)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFMainInstrumentsTraded (AIFcode,SubAssetType,Ranking) values (?,'NTA_NTA_NOTA',3)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFMainInstrumentsTraded (AIFcode,SubAssetType,Ranking) values (?,'NTA_NTA_NOTA',4)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFMainInstrumentsTraded (AIFcode,SubAssetType,Ranking) values (?,'NTA_NTA_NOTA',5)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    'PrincipalExposures
                    AIFS = "INSERT INTO AIFPrincipalExposures (AIFcode,AssetMacroType,Ranking) values (?,'NTA',1)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPrincipalExposures (AIFcode,AssetMacroType,Ranking) values (?,'NTA',2)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPrincipalExposures (AIFcode,AssetMacroType,Ranking) values (?,'NTA',3)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPrincipalExposures (AIFcode,AssetMacroType,Ranking) values (?,'NTA',4)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPrincipalExposures (AIFcode,AssetMacroType,Ranking) values (?,'NTA',5)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPrincipalExposures (AIFcode,AssetMacroType,Ranking) values (?,'NTA',6)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPrincipalExposures (AIFcode,AssetMacroType,Ranking) values (?,'NTA',7)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPrincipalExposures (AIFcode,AssetMacroType,Ranking) values (?,'NTA',8)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPrincipalExposures (AIFcode,AssetMacroType,Ranking) values (?,'NTA',9)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPrincipalExposures (AIFcode,AssetMacroType,Ranking) values (?,'NTA',10)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    'PortfolioConcentration
                    AIFS = "INSERT INTO AIFPortfolioConcentrations (AIFcode,AssetType,Ranking) values (?,'NTA_NTA',1)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPortfolioConcentrations (AIFcode,AssetType,Ranking) values (?,'NTA_NTA',2)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPortfolioConcentrations (AIFcode,AssetType,Ranking) values (?,'NTA_NTA',3)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPortfolioConcentrations (AIFcode,AssetType,Ranking) values (?,'NTA_NTA',4)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPortfolioConcentrations (AIFcode,AssetType,Ranking) values (?,'NTA_NTA',5)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    'PrincipalMarket
                    AIFS = "INSERT INTO AIFPrincipalMarket (AIFcode,MarketType,Ranking) values (?,'NOT',1)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPrincipalMarket (AIFcode,MarketType,Ranking) values (?,'NOT',2)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFPrincipalMarket (AIFcode,MarketType,Ranking) values (?,'NOT',3)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    'CounterpartyExposures
                    AIFS = "INSERT INTO AIFCounterPartyExposures (AIFcode,CounterpartyExposuresCategory,Ranking) values (?,'F',1)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFCounterPartyExposures (AIFcode,CounterpartyExposuresCategory,Ranking) values (?,'F',2)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFCounterPartyExposures (AIFcode,CounterpartyExposuresCategory,Ranking) values (?,'F',3)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFCounterPartyExposures (AIFcode,CounterpartyExposuresCategory,Ranking) values (?,'F',4)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFCounterPartyExposures (AIFcode,CounterpartyExposuresCategory,Ranking) values (?,'F',5)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFCounterPartyExposures (AIFcode,CounterpartyExposuresCategory,Ranking) values (?,'C',1)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFCounterPartyExposures (AIFcode,CounterpartyExposuresCategory,Ranking) values (?,'C',2)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFCounterPartyExposures (AIFcode,CounterpartyExposuresCategory,Ranking) values (?,'C',3)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFCounterPartyExposures (AIFcode,CounterpartyExposuresCategory,Ranking) values (?,'C',4)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFCounterPartyExposures (AIFcode,CounterpartyExposuresCategory,Ranking) values (?,'C',5)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    'CCPExposures
                    AIFS = "INSERT INTO AIFCCPExposures (AIFcode,Ranking) values (?,1)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFCCPExposures (AIFcode,Ranking) values (?,2)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFCCPExposures (AIFcode,Ranking) values (?,3)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    'BorrowingSource
                    AIFS = "INSERT INTO AIFBorrowingSource (AIFcode,Ranking) values (?,1)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFBorrowingSource (AIFcode,Ranking) values (?,2)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFBorrowingSource (AIFcode,Ranking) values (?,3)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFBorrowingSource (AIFcode,Ranking) values (?,4)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                    AIFS = "INSERT INTO AIFBorrowingSource (AIFcode,Ranking) values (?,5)"
                    oledbCmd = New OleDb.OleDbCommand(AIFS, objConn, ObjTrans)
                    oledbCmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oledbCmd.ExecuteNonQuery()
                End If

                ' This UPDATE runs for both branches. For a new fund it runs after the insert, so
                ' its WHERE clause finds the row just created. Year, content code and no-reporting
                ' flag are concatenated as numbers, and the period dates become # literals.
                Dim FundPeriodSqlStr As String = "UPDATE AIFs SET [ReportingPeriodStartDate]=#" & Format(DTP3, "MM\/dd\/yyyy") & _
                                                "#,[ReportingPeriodEndDate]=#" & Format(DTP1, "MM\/dd\/yyyy") & _
                                                "#,[ReportingPeriodYear]=" & txtRY & _
                                                ",[ReportingPeriodType]=?" & _
                                                ",[AIFReportingObligationChangeFrequencyCode]=?" & _
                                                ",[AIFReportingObligationChangeContentsCode]=" & ContentCode & _
                                                ",[AIFReportingObligationChangeQuarter]=?" & _
                                                ",[AIFFilingType]=?" & _
                                                ",[AIFNoReportingFlag]=" & NoReportingFlag & _
                                                " WHERE AIFcode=?;"

                Dim oledbCmd2 As New OleDb.OleDbCommand(FundPeriodSqlStr, objConn, ObjTrans)
                ' The parameter order must follow the ? markers: period type, frequency, quarter,
                ' filing type, then the code in WHERE.
                oledbCmd2.Parameters.AddWithValue("@ReportingPeriodType", txtRP)
                oledbCmd2.Parameters.AddWithValue("@FrequencyCode", Frequency)
                oledbCmd2.Parameters.AddWithValue("@Quarter", Quarter)
                oledbCmd2.Parameters.AddWithValue("@FilingType", ComboBox16.Text.Substring(0, 4))
                oledbCmd2.Parameters.AddWithValue("@AIFcode", FundCode)
                oledbCmd2.ExecuteNonQuery()

                ' The commit is reached only after every statement above succeeded, and the
                ' success message is shown only after it.
                ObjTrans.Commit()
                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
                ' The fund now exists: a further Update saves it instead of inserting it again.
                If NewRecord Then NewRecord = False
            Catch ex As Exception
                ' Any failure inside the transaction, including one from a single placeholder
                ' insert, undoes all inserts and updates of this save. NewRecord keeps its value,
                ' so a retry inserts the fund again.
                ObjTrans.Rollback()
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try

        Catch ex As Exception
            ' This catches errors outside the transaction block, such as an overflow when
            ' converting the year or reporting code, or BeginTransaction itself failing.
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
