''' <summary>
''' Edits one ranked borrowing-source row of a fund in the AIFBorrowingSource table. The constructor
''' stores the row's ranking and fund code, then sets NewRecord, whose setter locks the ranking box
''' for an existing row. Clicking OK checks the inputs, runs a parameterised UPDATE keyed on that
''' ranking and fund code, and closes the form with an OK result.
''' </summary>
Public Class frmLevSources
    ''' <summary>
    ''' Defaults to True and is changed only through the NewRecord setter.
    ''' </summary>
    Private LNewRecord As Boolean = True
    Private RecordID As Integer
    Private FundCode As String
    Public Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(ByVal value As Boolean)
            LNewRecord = value
            ' For an existing row, the ranking box shows RecordID and is disabled, because the
            ' UPDATE's WHERE clause uses RecordID as its key.
            If Not NewRecord Then
                ComboBox2.Text = RecordID
                ComboBox2.Enabled = False
            End If
        End Set
    End Property

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try

            ' Exit Try leaves the outer block and keeps the form open. A non-numeric ranking makes
            ' CInt throw, and the outer handler shows that message.
            If ComboBox2.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Ranking (1 to 5).", MsgBoxStyle.Critical)
                Exit Try
            End If
            ' CInt rounds half to even, so "5.5" becomes 6 and is rejected, while "0.5" becomes 0
            ' and is also rejected.
            If CInt(ComboBox2.Text) < 1 Or CInt(ComboBox2.Text) > 5 Then
                MsgBox("You have to specify the Ranking (1 to 5).", MsgBoxStyle.Critical)
                Exit Try
            End If
            If txtName.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Entity Name.", MsgBoxStyle.Critical)
                Exit Try
            End If

            If TextBox3.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Amount.", MsgBoxStyle.Critical)
                Exit Try
            End If

            Dim RankingID As Integer = CInt(ComboBox2.Text.Trim)
            Try
                Dim EntityName As String = ""
                Dim BIC As String = ""
                Dim LEI As String = ""
                Dim LAmount As Double
                If IsNumeric(TextBox3.Text.Trim) Then
                    ' CLng rounds half to even, so "1234.5" gives 1234 and "1235.5" gives 1236.
                    ' The \ 1 leaves that whole number unchanged.
                    LAmount = CLng(CDbl(TextBox3.Text.Trim)) \ 1
                Else
                    MsgBox("You have to specify the Value.", MsgBoxStyle.Critical)
                    Exit Try
                End If
                EntityName = txtName.Text.Trim
                BIC = txtBIC.Text.Trim
                LEI = txtLEI.Text.Trim

                ' BIC and LEI are optional. A blank value passes, but any other value must be
                ' exactly 11 or 20 characters after trimming.
                If BIC.Length > 0 Then
                    If BIC.Length <> 11 Then
                        MsgBox("The BIC code is not valid. It should be 11 characters.", MsgBoxStyle.Critical)
                        Exit Try
                    End If
                End If
                If LEI.Length > 0 Then
                    If LEI.Length <> 20 Then
                        MsgBox("The LEI code is not valid. It should be 20 characters.", MsgBoxStyle.Critical)
                        Exit Try
                    End If
                End If

                Dim strSQL As String
                If Not NewRecord Then
                    strSQL = "UPDATE AIFBorrowingSource SET " & _
                        "[BorrowingSourceFlag]=1," & _
                        "[LeverageAmount]=?," & _
                        "[BorrowingSourceEntityName]=?," & _
                        "[EntityIdentificationBIC]=?," & _
                        "[EntityIdentificationLEI]=? " & _
                        "WHERE Ranking =? AND AIFcode=?;"
                End If


                ' OleDb binds the ? markers by position, so the parameters must be added in SQL
                ' order. Their names are ignored.
                Dim cmdAccess As New OleDb.OleDbCommand(strSQL, objConn)
                cmdAccess.Parameters.AddWithValue("@LeverageAmount", LAmount)
                cmdAccess.Parameters.AddWithValue("@BorrowingSourceEntityName", EntityName)
                cmdAccess.Parameters.AddWithValue("@EntityIdentificationBIC", BIC)
                cmdAccess.Parameters.AddWithValue("@EntityIdentificationLEI", LEI)
                cmdAccess.Parameters.AddWithValue("@Ranking", RecordID)
                ' A Nothing fund code is sent as an empty string.
                cmdAccess.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                cmdAccess.ExecuteNonQuery()
                ' Set before closing so that a caller using ShowDialog receives OK.
                Me.DialogResult = DialogResult.OK
                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
                Me.Close()
            Catch ex As Exception
                ' Reports failures from the command or the connection, and leaves the form open
                ' for another try.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Public Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        RecordID = NewID
        FundCode = NewCode
        ' Runs last because the setter copies RecordID into the ranking box, so the ID must
        ' already be assigned and the controls built.
        NewRecord = NewEntry
    End Sub
End Class
