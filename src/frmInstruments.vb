''' <summary>
''' Dialog that validates a sub asset type and a value, then writes them into one of five numbered
''' column pairs of the AIFM table, chosen by the rank in lblRank. The OK handler trims the combo
''' text to its first word, requires it to be 12 characters, and rounds the value to a whole number,
''' except for NTA_NTA_NOTA, which always stores 0. On success it sets DialogResult to OK and
''' closes; any validation failure or exception shows a message and leaves the form open.
''' </summary>
Public Class frmInstruments
    ''' <summary>
    ''' Defaults to True until the constructor sets it from its argument.
    ''' </summary>
    Private LNewRecord As Boolean = True

    Public Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(ByVal value As Boolean)
            LNewRecord = value
            Dim dummy = NewRecord
        End Set
    End Property

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            If ComboBox1.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Sub Asset Type.", MsgBoxStyle.Critical)
                Exit Sub
            End If


            Dim SubAssetType = ComboBox1.Text
            ' InStr is 1-based, so for "ABCD_EFG_HIJ Some text" it returns 13 and Substring(0, 12)
            ' keeps the code; without a space the whole text is checked.
            Dim firstSpace = InStr(SubAssetType, " ")

            If firstSpace > 1 Then
                SubAssetType = SubAssetType.Substring(0, firstSpace - 1)
            End If

            If SubAssetType.Length <> 12 Then
                MsgBox("You have to specify a valid Sub Asset Type.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Dim AggregatedValueAmount As Double = 0.0
            ' A non-numeric rank makes CInt throw, which the outer handler reports.
            Dim Pos As Integer = CInt(lblRank.Text.Trim)


            If SubAssetType = "NTA_NTA_NOTA" Then
                AggregatedValueAmount = 0.0
            Else
                If TextBox2.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Value.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                If IsNumeric(TextBox2.Text.Trim) Then
                    ' CLng rounds half to even, so "1234.6" becomes 1235 and "2.5" becomes 2.
                    AggregatedValueAmount = CLng(CDbl(TextBox2.Text.Trim)) \ 1
                Else
                    MsgBox("You have to specify the Value.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If


            Try
                Dim strSQL As String

                Select Case Pos
                    Case 1
                        ' The UPDATE has no WHERE clause, so it sets these columns on every row of
                        ' AIFM.
                        strSQL = "UPDATE AIFM SET [AIFMPrincipalInstrumentsSubAssetType1]=?,[AIFMPrincipalInstrumentsAggregatedValueAmount1]=?;"
                    Case 2
                        strSQL = "UPDATE AIFM SET [AIFMPrincipalInstrumentsSubAssetType2]=?,[AIFMPrincipalInstrumentsAggregatedValueAmount2]=?;"
                    Case 3
                        strSQL = "UPDATE AIFM SET [AIFMPrincipalInstrumentsSubAssetType3]=?,[AIFMPrincipalInstrumentsAggregatedValueAmount3]=?;"
                    Case 4
                        strSQL = "UPDATE AIFM SET [AIFMPrincipalInstrumentsSubAssetType4]=?,[AIFMPrincipalInstrumentsAggregatedValueAmount4]=?;"
                    Case 5
                        strSQL = "UPDATE AIFM SET [AIFMPrincipalInstrumentsSubAssetType5]=?,[AIFMPrincipalInstrumentsAggregatedValueAmount5]=?;"
                    Case Else
                        MsgBox("Ranking can only be 1 to 5", MsgBoxStyle.Critical)
                        Exit Sub
                End Select

                Dim cmd As New OleDb.OleDbCommand(strSQL, objConn)
                ' OleDb binds parameters by position, so they must be added in the same order as
                ' the ? placeholders.
                cmd.Parameters.AddWithValue("@SubAssetType", SubAssetType)
                cmd.Parameters.AddWithValue("@AggregatedValueAmount", AggregatedValueAmount)
                cmd.ExecuteNonQuery()

                ' Set before Close so the caller of ShowDialog receives OK.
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

    Public Sub New(ByVal NewEntry As Boolean)
        InitializeComponent()
        NewRecord = NewEntry
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
    End Sub
End Class
