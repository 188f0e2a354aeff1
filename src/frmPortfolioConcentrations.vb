''' <summary>
''' Dialog that adds or edits one portfolio concentration row, keyed by ranking and fund code, in
''' the AIFPortfolioConcentrations table. The constructor stores the ranking and fund code before
''' setting NewRecord, whose setter shows and locks the ranking when editing. Clicking OK validates
''' the combo boxes and text boxes, chooses an INSERT or an UPDATE, binds values to the positional
''' OleDb parameters and runs it on objConn. An asset type starting with NTA_NTA writes only the
''' asset type and blanks the other columns. Any other asset type needs position, market and amount
''' details. On success the dialog returns OK and closes; on any failure it shows a message and
''' stays open.
''' </summary>
Public Class frmPortfolioConcentrations
    ''' <summary>
    ''' Backing field for NewRecord, which starts as True so the form defaults to insert mode.
    ''' </summary>
    Dim LNewRecord As Boolean = True
    ''' <summary>
    ''' Ranking of the row being edited; UPDATE statements match on it in their WHERE clause.
    ''' </summary>
    Dim RecordID As Integer
    ''' <summary>
    ''' Fund code, bound to the AIFcode parameter of every statement.
    ''' </summary>
    Dim FundCode As String
    Public Property NewRecord() As Boolean
        Set(value As Boolean)
            LNewRecord = value
            If Not NewRecord Then
                ' When editing, RecordID holds the ranking of the existing row. It is shown
                ' and locked so that the row matched by WHERE Ranking cannot change.
                ComboBox2.Text = RecordID
                ComboBox2.Enabled = False
            End If
        End Set
        Get
            Return LNewRecord
        End Get
    End Property

    ''' <summary>
    ''' NewID is only meaningful when NewEntry is False, because inserts take the ranking from
    ''' ComboBox2 instead.
    ''' </summary>
    Public Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)
        InitializeComponent()
        RecordID = NewID
        FundCode = NewCode
        ' This must run after RecordID is assigned, because the setter reads it.
        NewRecord = NewEntry
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim Command As String = ""
            Dim AssetType As String = ""

            ' Validation runs before any database work, so an early Exit Sub leaves the table
            ' untouched.
            If ComboBox2.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Ranking (1 to 5).", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' Non-numeric text makes CInt throw, and the outer Catch reports it. A value of "7"
            ' passes CInt but fails this range check.
            If CInt(ComboBox2.Text) < 1 Or CInt(ComboBox2.Text) > 5 Then
                MsgBox("You have to specify the Ranking (1 to 5).", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If ComboBox3.Text.Trim.Length < 7 Then
                MsgBox("You have to specify the Asset Type.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' Only the first seven characters identify the asset type, so an entry such as
            ' "NTA_NTA - text" selects the NTA branch.
            AssetType = ComboBox3.Text.Substring(0, 7)
            ' The remaining required fields apply only to asset types other than NTA_NTA.
            If AssetType <> "NTA_NTA" Then
                If ComboBox4.Text.Trim.Length < 1 Then
                    MsgBox("You have to specify the Position Type.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                If ComboBox1.Text.Trim.Length < 3 Then
                    MsgBox("You have to specify the Market Code Type.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                ' A market type starting with MIC also needs the market code typed into TextBox1.
                If ComboBox1.Text.Substring(0, 3).ToUpper = "MIC" Then
                    If TextBox1.Text.Trim.Length = 0 Then
                        MsgBox("You have to specify the Market Code for Type MIC.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If

                If TextBox2.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Aggregated Value Amount.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                If TextBox3.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Aggregated Value Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            ' Implicit conversion from text to Integer; it cannot fail here because CInt already
            ' accepted the same text.
            Dim TempRanking As Integer = ComboBox2.Text.Trim

            Try
                ' For NTA_NTA, an update blanks every detail column to '' or 0, while an insert
                ' writes only AIFcode, AssetType and Ranking.
                If AssetType = "NTA_NTA" Then

                    If Not NewRecord Then
                        Command = "UPDATE AIFPortfolioConcentrations SET " & _
                                    "[AssetType]='NTA_NTA'," & _
                                    "[PositionType]=''," & _
                                    "[MarketType]=''," & _
                                    "[MarketCode]=''," & _
                                    "[AggregatedValueAmount]=0," & _
                                    "[AggregatedValueRate]=0," & _
                                    "[CounterpartyEntityName]=''," & _
                                    "[EntityIdentificationBIC]=''," & _
                                    "[EntityIdentificationLEI]=''" & _
                                    " WHERE Ranking =" & RecordID & " AND AIFcode=?;"
                    Else
                        Command = "INSERT INTO AIFPortfolioConcentrations (AIFcode,AssetType,Ranking) values " & _
                            "(?,'NTA_NTA'," & TempRanking & ")"

                    End If
                    ' ExecuteNonQuery needs objConn to be open, and an error raised here is caught
                    ' by the inner Catch.
                    Dim myOleDbCommand As New OleDb.OleDbCommand(Command, objConn)
                    ' This statement has a single ? placeholder, so this one parameter fills
                    ' AIFcode.
                    myOleDbCommand.Parameters.AddWithValue("@AIFcode", FundCode)
                    myOleDbCommand.ExecuteNonQuery()
                    ' DialogResult is set before Close so the caller sees OK only after the write
                    ' succeeded.
                    DialogResult = Windows.Forms.DialogResult.OK
                    MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
                    Me.Close()
                Else

                    Dim TempCounterPartyEntityName As String = ""
                    Dim TempEntityIdentificationBIC As String = ""
                    Dim TempEntityIdentificationLEI As String = ""

                    ' The first character of the position entry must be L or S. For example,
                    ' "Long" yields "L".
                    Dim TempPositionType As String = ComboBox4.Text.Substring(0, 1)
                    If TempPositionType <> "L" And TempPositionType <> "S" Then
                        MsgBox("You have to select the Position Type.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    Dim TempAggregatedValueAmount As Double
                    If IsNumeric(TextBox2.Text.Trim) Then
                        ' CDbl parses the text and CLng rounds it to a whole number using banker's
                        ' rounding. For example, "1234.6" gives 1235 and "1234.5" gives 1234; the
                        ' \ 1 leaves the result unchanged.
                        TempAggregatedValueAmount = CLng(CDbl(TextBox2.Text.Trim)) \ 1
                    Else
                        MsgBox("You have to specify the Aggregated Value Amount.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    Dim TempAggregatedValueRate As String
                    If IsNumeric(TextBox3.Text.Trim) Then
                        ' The rate is written into the SQL text as a literal, so a decimal comma
                        ' is swapped for a dot. For example, "2,5" becomes "2.5".
                        TempAggregatedValueRate = TextBox3.Text.Trim.Replace(",", ".")
                    Else
                        MsgBox("You have to specify the Aggregated Value Rate.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    ' The length check on ComboBox1 above guarantees at least three characters for
                    ' this Substring.
                    Dim TempPositionCode As String = ComboBox1.Text.Substring(0, 3)
                    Dim TempMarketCodeForMIC As String = ""


                    ' Only OTC collects counterparty details, and each identifier may be blank or
                    ' exactly its required length: 11 for BIC, 20 for LEI.
                    If TempPositionCode = "OTC" Then
                        TempCounterPartyEntityName = txtName.Text.Trim
                        TempEntityIdentificationBIC = txtBIC.Text.Trim
                        TempEntityIdentificationLEI = txtLEI.Text.Trim
                        If TempEntityIdentificationBIC.Length > 0 Then
                            If TempEntityIdentificationBIC.Length <> 11 Then
                                MsgBox("The BIC code is not valid. It should be 11 characters.", MsgBoxStyle.Critical)
                                Exit Sub
                            End If
                        End If
                        If TempEntityIdentificationLEI.Length > 0 Then
                            If TempEntityIdentificationLEI.Length <> 20 Then
                                MsgBox("The LEI code is not valid. It should be 20 characters.", MsgBoxStyle.Critical)
                                Exit Sub
                            End If
                        End If
                    ElseIf TempPositionCode = "MIC" Then
                        ' For MIC only the market code is kept, and the counterparty fields stay
                        ' empty.
                        TempMarketCodeForMIC = TextBox1.Text.Trim
                    ElseIf TempPositionCode = "XXX" Then
                    Else
                        ' Any prefix other than OTC, MIC or XXX is rejected. XXX passes with every
                        ' optional field left empty.
                        MsgBox("You have to select the Market Code Type.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    If Not NewRecord Then
                        ' The amount and rate are placed inline, while the text fields use
                        ' placeholders. The row is located by the original RecordID, not by the
                        ' ranking in the combo box.
                        Command = "UPDATE AIFPortfolioConcentrations SET " & _
                                    "[AssetType]=?," & _
                                    "[PositionType]=?," & _
                                    "[MarketType]=?," & _
                                    "[MarketCode]=?," & _
                                    "[AggregatedValueAmount]=" & TempAggregatedValueAmount & "," & _
                                    "[AggregatedValueRate]=" & TempAggregatedValueRate & "," & _
                                    "[CounterpartyEntityName]=?," & _
                                    "[EntityIdentificationBIC]=?," & _
                                    "[EntityIdentificationLEI]=?" & _
                                    " WHERE Ranking =" & RecordID & " AND AIFcode=?;"
                    Else
                        Command = "INSERT INTO AIFPortfolioConcentrations (AIFcode,AssetType,Ranking,PositionType," & _
                        "MarketType,MarketCode,AggregatedValueAmount,AggregatedValueRate,CounterpartyEntityName," & _
                        "EntityIdentificationBIC,EntityIdentificationLEI) values (?,?," & _
                            TempRanking & ",?,?,?," & TempAggregatedValueAmount & "," & _
                            TempAggregatedValueRate & ",?,?,?)"
                    End If
                    Dim myOleDbCommand As New OleDb.OleDbCommand(Command, objConn)
                    ' OleDb binds parameters by position, not by name, so the order of adds must
                    ' match the order of ? in each statement. UPDATE takes AIFcode last, while
                    ' INSERT takes it first.
                    If Not NewRecord Then
                        myOleDbCommand.Parameters.AddWithValue("@AssetType", AssetType)
                        myOleDbCommand.Parameters.AddWithValue("@PositionType", TempPositionType)
                        myOleDbCommand.Parameters.AddWithValue("@MarketType", TempPositionCode)
                        myOleDbCommand.Parameters.AddWithValue("@MarketCode", TempMarketCodeForMIC)
                        myOleDbCommand.Parameters.AddWithValue("@CounterpartyEntityName", TempCounterPartyEntityName)
                        myOleDbCommand.Parameters.AddWithValue("@EntityIdentificationBIC", TempEntityIdentificationBIC)
                        myOleDbCommand.Parameters.AddWithValue("@EntityIdentificationLEI", TempEntityIdentificationLEI)
                        myOleDbCommand.Parameters.AddWithValue("@AIFcode", FundCode)
                    Else
                        myOleDbCommand.Parameters.AddWithValue("@AIFcode", FundCode)
                        myOleDbCommand.Parameters.AddWithValue("@AssetType", AssetType)
                        myOleDbCommand.Parameters.AddWithValue("@PositionType", TempPositionType)
                        myOleDbCommand.Parameters.AddWithValue("@MarketType", TempPositionCode)
                        myOleDbCommand.Parameters.AddWithValue("@MarketCode", TempMarketCodeForMIC)
                        myOleDbCommand.Parameters.AddWithValue("@CounterpartyEntityName", TempCounterPartyEntityName)
                        myOleDbCommand.Parameters.AddWithValue("@EntityIdentificationBIC", TempEntityIdentificationBIC)
                        myOleDbCommand.Parameters.AddWithValue("@EntityIdentificationLEI", TempEntityIdentificationLEI)
                    End If
                    myOleDbCommand.ExecuteNonQuery()
                    DialogResult = Windows.Forms.DialogResult.OK
                    MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
                    Me.Close()
                End If
            Catch ex As Exception
                ' Reports failures from building or running the SQL, with a title. Conversion
                ' errors raised during earlier validation fall through to the outer Catch instead.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
