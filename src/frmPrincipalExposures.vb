''' <summary>
''' Dialog for one principal exposure of fund FundCode; NewRecord chooses between inserting a new
''' row and updating the existing row at that ranking.
''' </summary>
Public Class frmPrincipalExposures

    ''' <summary>
    ''' Starts as True, but the constructor always overwrites it through the NewRecord property, so
    ''' the setter's edit-mode side effects still run.
    ''' </summary>
    Private LNewRecord As Boolean = True
    ''' <summary>
    ''' In edit mode this is the ranking of the existing row, and it is bound to the WHERE clause in
    ''' place of whatever the ranking box holds.
    ''' </summary>
    Private RecordID As Integer
    ''' <summary>
    ''' Fund code bound as AIFcode in every statement; a Nothing value is sent as an empty string.
    ''' </summary>
    Private FundCode As String

    ''' <summary>
    ''' Callers pass True for a new exposure or False to edit the row whose ranking is NewID within
    ''' fund NewCode.
    ''' </summary>
    Public Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        RecordID = NewID
        FundCode = NewCode
        ' This must come after RecordID is set, because the setter copies RecordID into
        ' the ranking box when editing.
        NewRecord = NewEntry
    End Sub

    Public Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(ByVal value As Boolean)
            LNewRecord = value
            ' In edit mode RecordID holds the ranking of the row being changed, and the box is
            ' locked so the shown ranking matches the one used in the WHERE clause.
            If NewRecord = False Then
                ComboBox2.Text = CStr(RecordID)
                ComboBox2.Enabled = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' Checks the inputs, then runs one parameterized INSERT or UPDATE on the shared objConn. Any
    ''' failed check shows a message and returns with the dialog still open and nothing written.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim AssetMacroType As String = ""
            ' ************* Update PrincipalExposures table  
            'test for empty field
            If ComboBox2.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Ranking (1 to 10).", MsgBoxStyle.Critical)
                Exit Sub
            End If
            'test for validity
            If CInt(ComboBox2.Text) < 1 Or CInt(ComboBox2.Text) > 10 Then
                MsgBox("You have to specify the Ranking (1 to 10).", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' Only the first three characters decide the macro type. For example, a selection
            ' starting "NTA" takes the NTA branch below.
            If ComboBox1.Text.Trim.Length < 3 Then
                MsgBox("You have to specify the Asset Macro Type.", MsgBoxStyle.Critical)
                Exit Sub
            Else
                AssetMacroType = ComboBox1.Text.Substring(0, 3)
            End If
            ' For NTA only the ranking is required, and every later field check is skipped.
            If AssetMacroType <> "NTA" Then
                ' The 12-character minimum is what lets Substring(0, 12) further down succeed
                ' without throwing.
                If ComboBox3.Text.Trim.Length < 12 Then
                    MsgBox("You have to specify the Sub Asset Type.", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf ComboBox4.Text.Trim.Length < 1 Then
                    MsgBox("You have to specify the Position Type.", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf TextBox1.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Aggregated Value Amount.", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf TextBox2.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Aggregated Value Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            'Assigning variables
            Dim Ranking As Integer
            ' This parsed ranking is used only for inserts. Updates use RecordID.
            Ranking = CInt(ComboBox2.Text.Trim)

            Try 'updating database
                ' For NTA, the UPDATE resets every detail column to empty or zero, so an edited
                ' row keeps no leftover exposure data. The INSERT fills only AIFcode,
                ' AssetMacroType and Ranking.
                If AssetMacroType = "NTA" Then
                    Dim SQL As String
                    If NewRecord = False Then
                        SQL = "UPDATE AIFPrincipalExposures SET [AssetMacroType]='NTA',[SubAssetType]='',[PositionType]='',[AggregatedValueAmount]=0,[AggregatedValueRate]=0,[CounterpartyEntityName]='',[EntityIdentificationBIC]='',[EntityIdentificationLEI]='' WHERE Ranking =? AND AIFcode=?;"
                    Else
                        SQL = "INSERT INTO AIFPrincipalExposures (AIFcode,AssetMacroType,Ranking) values (?,'NTA',?)"
                    End If

                    ' OleDb binds ? placeholders by position and ignores parameter names. The
                    ' UPDATE therefore needs Ranking then AIFcode, and the INSERT needs AIFcode
                    ' then Ranking.
                    Dim objCmd0 As New OleDb.OleDbCommand(SQL, objConn)
                    If NewRecord = False Then
                        objCmd0.Parameters.AddWithValue("@Ranking", RecordID)
                        objCmd0.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                    Else
                        objCmd0.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                        objCmd0.Parameters.AddWithValue("@Ranking", Ranking)
                    End If
                    objCmd0.ExecuteNonQuery()
                    ' DialogResult is set before Close, so the caller sees OK once the dialog
                    ' returns.
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                    MsgBox("Database succesfully updated.", MsgBoxStyle.Information)

                    Me.Close()
                Else
                    Dim CounterpartyEntityName As String
                    Dim EntityIdentificationBIC As String
                    Dim EntityIdentificationLEI As String
                    Dim SubAssetType As String
                    Dim PositionType As String
                    Dim AggregatedValueAmount As Double
                    Dim AggregatedValueRate As String

                    CounterpartyEntityName = txtName.Text.Trim
                    EntityIdentificationBIC = txtBIC.Text.Trim
                    EntityIdentificationLEI = txtLEI.Text.Trim
                    SubAssetType = ComboBox3.Text.Substring(0, 12)
                    ' The first character of the selection must be L or S. Any other choice is
                    ' rejected even though the earlier non-empty check passed.
                    PositionType = ComboBox4.Text.Substring(0, 1)
                    If PositionType <> "L" AndAlso PositionType <> "S" Then
                        MsgBox("You have to select the Position Type.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    ' CLng rounds to the nearest whole number using banker's rounding, so "1234.6"
                    ' is stored as 1235 and "2.5" as 2. The \ 1 leaves that integer unchanged
                    ' before it is widened to Double.
                    If IsNumeric(TextBox1.Text.Trim) Then
                        AggregatedValueAmount = CLng(TextBox1.Text.Trim) \ 1
                    Else
                        MsgBox("You have to specify the Aggregated Value Amount.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    If IsNumeric(TextBox2.Text.Trim) Then
                        ' Turning a decimal comma into a dot lets the invariant-culture parse
                        ' further down read it, so "3,5" becomes 3.5.
                        AggregatedValueRate = TextBox2.Text.Trim.Replace(",", ".")
                    Else
                        MsgBox("You have to specify the Aggregated Value Rate.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    ' BIC and LEI are optional. When given, they must be exactly 11 and 20
                    ' characters long.
                    If EntityIdentificationBIC.Length > 0 Then
                        If EntityIdentificationBIC.Length <> 11 Then
                            MsgBox("The BIC code is not valid. It should be 11 characters.", MsgBoxStyle.Critical)
                            Exit Sub
                        End If
                    End If
                    If EntityIdentificationLEI.Length > 0 Then
                        If EntityIdentificationLEI.Length <> 20 Then
                            MsgBox("The LEI code is not valid. It should be 20 characters.", MsgBoxStyle.Critical)
                            Exit Sub
                        End If
                    End If

                    Dim SQL As String
                    If NewRecord = False Then
                        SQL = "UPDATE AIFPrincipalExposures SET [AssetMacroType]=?,[SubAssetType]=?,[PositionType]=?,[AggregatedValueAmount]=?,[AggregatedValueRate]=?,[CounterpartyEntityName]=?,[EntityIdentificationBIC]=?,[EntityIdentificationLEI]=? WHERE Ranking =? AND AIFcode=?;"
                    Else
                        SQL = "INSERT INTO AIFPrincipalExposures (AIFcode,AssetMacroType,Ranking,SubAssetType,PositionType,AggregatedValueAmount,AggregatedValueRate,CounterpartyEntityName,EntityIdentificationBIC,EntityIdentificationLEI) values (?,?,?,?,?,?,?,?,?,?)"
                    End If

                    ' A rate string the invariant parse cannot read throws here, and the inner
                    ' Catch reports it as a database error.
                    Dim RateValue As Double = Double.Parse(AggregatedValueRate, Globalization.CultureInfo.InvariantCulture)
                    ' The AddWithValue calls in each branch follow that branch's ? order exactly.
                    ' Reordering a call or a column in the SQL would silently store values in the
                    ' wrong columns.
                    Dim objCmd0 As New OleDb.OleDbCommand(SQL, objConn)
                    If NewRecord = False Then
                        objCmd0.Parameters.AddWithValue("@AssetMacroType", AssetMacroType)
                        objCmd0.Parameters.AddWithValue("@SubAssetType", SubAssetType)
                        objCmd0.Parameters.AddWithValue("@PositionType", PositionType)
                        objCmd0.Parameters.AddWithValue("@AggregatedValueAmount", AggregatedValueAmount)
                        objCmd0.Parameters.AddWithValue("@AggregatedValueRate", RateValue)
                        objCmd0.Parameters.AddWithValue("@CounterpartyEntityName", CounterpartyEntityName)
                        objCmd0.Parameters.AddWithValue("@EntityIdentificationBIC", EntityIdentificationBIC)
                        objCmd0.Parameters.AddWithValue("@EntityIdentificationLEI", EntityIdentificationLEI)
                        ' Edit mode matches on RecordID, not on the Ranking parsed from the
                        ' box.
                        objCmd0.Parameters.AddWithValue("@Ranking", RecordID)
                        objCmd0.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                    Else
                        ' The insert order follows the INSERT column list: AIFcode,
                        ' AssetMacroType, Ranking, then the detail fields.
                        objCmd0.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                        objCmd0.Parameters.AddWithValue("@AssetMacroType", AssetMacroType)
                        objCmd0.Parameters.AddWithValue("@Ranking", Ranking)
                        objCmd0.Parameters.AddWithValue("@SubAssetType", SubAssetType)
                        objCmd0.Parameters.AddWithValue("@PositionType", PositionType)
                        objCmd0.Parameters.AddWithValue("@AggregatedValueAmount", AggregatedValueAmount)
                        objCmd0.Parameters.AddWithValue("@AggregatedValueRate", RateValue)
                        objCmd0.Parameters.AddWithValue("@CounterpartyEntityName", CounterpartyEntityName)
                        objCmd0.Parameters.AddWithValue("@EntityIdentificationBIC", EntityIdentificationBIC)
                        objCmd0.Parameters.AddWithValue("@EntityIdentificationLEI", EntityIdentificationLEI)
                    End If
                    ' Adding a ranking that already exists for the fund depends on the table's
                    ' constraints, and any resulting error goes to the Catch below.
                    objCmd0.ExecuteNonQuery()
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                    MsgBox("Database succesfully updated.", MsgBoxStyle.Information)

                    Me.Close()
                End If

            Catch ex As Exception
                ' Errors from building or running the statement land here. The form stays open
                ' with its inputs intact, and DialogResult is left unset.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try


        Catch ex As Exception
            ' Exceptions raised during validation, such as a failed CInt on the ranking, end up
            ' here with only the raw message.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
