Public Class frmMarkets
    Private LNewRecord As Boolean = True
    ' Empty for the AIFM's five principal markets (table AIFM); a fund code for that fund's three
    ' principal markets (table AIFPrincipalMarket).
    Dim FundCode As String

    Public Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(ByVal value As Boolean)
            LNewRecord = value
        End Set
    End Property

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            If ComboBox1.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Market Code Type.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' A picked entry like "MIC for markets with MIC codes" keeps the code before the first
            ' space; a bare code such as "MIC", as the caller sets it, is kept whole.
            Dim MarketCodeType = ComboBox1.Text.Trim
            Dim firstSpace = InStr(MarketCodeType, " ")

            If firstSpace > 1 Then
                MarketCodeType = MarketCodeType.Substring(0, firstSpace - 1)
            End If

            Select Case MarketCodeType
                Case "MIC", "OTC", "XXX", "NOT"
                Case Else
                    MsgBox("You have to specify a valid Market Code Type.", MsgBoxStyle.Critical)
                    Exit Sub
            End Select

            ' Only MIC carries a market code; the other types store an empty one.
            Dim MarketCode As String = ""
            If MarketCodeType = "MIC" Then
                If TextBox1.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Market Code for Type MIC.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                MarketCode = TextBox1.Text.Trim
            End If

            Dim AggregatedValueAmount As Double = 0.0
            ' Text that isn't a number throws here and is reported by the outer Catch.
            Dim Pos As Integer = CInt(lblRank.Text.Trim)

            ' NOT (no market) needs no value and is always saved as zero.
            If MarketCodeType = "NOT" Then
                AggregatedValueAmount = 0.0
            Else
                If TextBox2.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Value.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                If IsNumeric(TextBox2.Text.Trim) Then
                    ' The saved amount is always whole, as for the principal instruments.
                    AggregatedValueAmount = CLng(CDbl(TextBox2.Text.Trim)) \ 1
                Else
                    MsgBox("You have to specify the Value.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If


            Try
                Dim strSQL As String

                If FundCode.Length = 0 Then
                    Select Case Pos
                        Case 1
                            strSQL = "UPDATE AIFM SET [AIFMFivePrincipalMarketMarketCodeType1]=?,[AIFMFivePrincipalMarketMarketCode1]=?,[AIFMFivePrincipalMarketAggregatedValueAmount1]=?;"
                        Case 2
                            strSQL = "UPDATE AIFM SET [AIFMFivePrincipalMarketMarketCodeType2]=?,[AIFMFivePrincipalMarketMarketCode2]=?,[AIFMFivePrincipalMarketAggregatedValueAmount2]=?;"
                        Case 3
                            strSQL = "UPDATE AIFM SET [AIFMFivePrincipalMarketMarketCodeType3]=?,[AIFMFivePrincipalMarketMarketCode3]=?,[AIFMFivePrincipalMarketAggregatedValueAmount3]=?;"
                        Case 4
                            strSQL = "UPDATE AIFM SET [AIFMFivePrincipalMarketMarketCodeType4]=?,[AIFMFivePrincipalMarketMarketCode4]=?,[AIFMFivePrincipalMarketAggregatedValueAmount4]=?;"
                        Case 5
                            strSQL = "UPDATE AIFM SET [AIFMFivePrincipalMarketMarketCodeType5]=?,[AIFMFivePrincipalMarketMarketCode5]=?,[AIFMFivePrincipalMarketAggregatedValueAmount5]=?;"
                        Case Else
                            MsgBox("Ranking can only be 1 to 5", MsgBoxStyle.Critical)
                            Exit Sub
                    End Select
                Else
                    If Pos < 1 Or Pos > 3 Then
                        MsgBox("Ranking can only be 1 to 3", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    strSQL = "UPDATE AIFPrincipalMarket SET [MarketType]=?,[MarketCode]=?,[AggregatedValueAmount]=? WHERE AIFcode=? AND Ranking=?;"
                End If

                ' OleDb binds ? markers by position, so parameters must be added in that order.
                Dim cmd As New OleDb.OleDbCommand(strSQL, objConn)
                cmd.Parameters.AddWithValue("@MarketCodeType", MarketCodeType)
                cmd.Parameters.AddWithValue("@MarketCode", MarketCode)
                cmd.Parameters.AddWithValue("@AggregatedValueAmount", AggregatedValueAmount)
                If FundCode.Length > 0 Then
                    cmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    cmd.Parameters.AddWithValue("@Ranking", Pos)
                End If
                cmd.ExecuteNonQuery()

                ' Set before Close so the caller sees OK.
                DialogResult = Windows.Forms.DialogResult.OK
                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
                Me.Close()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub New(ByVal NewEntry As Boolean, Optional ByVal NewCode As String = "")
        InitializeComponent()
        FundCode = NewCode
        NewRecord = NewEntry
    End Sub
End Class
