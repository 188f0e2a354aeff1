''' <summary>
''' Edits one ranked counterparty exposure row of a fund. The constructor stores the ranking and
''' fund code and then sets NewRecord, whose setter fixes the ranking box to that ranking when
''' editing. On OK, the handler checks the ranking, name and exposure value, then the BIC and LEI
''' lengths. It then runs a parameterised UPDATE on AIFCCPExposures through the shared objConn
''' connection and closes the form with an OK result.
''' </summary>
Public Class frmRiskCCP
    Private LNewRecord As Boolean = True
    Public Property NewRecord() As Boolean
        Get
            NewRecord = LNewRecord
        End Get
        Set(ByVal value As Boolean)
            LNewRecord = value
            ' Setting False copies the stored ranking into the box and locks it, so the ranking
            ' shown matches the one used in the UPDATE's WHERE clause.
            If NewRecord = False Then 'Available for modification and deletion only
                ComboBox2.Text = RecordID
                ComboBox2.Enabled = False
            End If
        End Set
    End Property
    Private RecordID As Integer
    Private FundCode As String
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            If ComboBox2.Text.Trim().Length = 0 Then
                MsgBox("You have to specify the Ranking (1 to 5).", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' CInt throws on non-numeric text such as "a"; the outer Catch then shows the
            ' conversion message instead of the ranking prompt.
            If CInt(ComboBox2.Text) < 1 Or CInt(ComboBox2.Text) > 5 Then
                MsgBox("You have to specify the Ranking (1 to 5).", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If txtName.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Entity Name.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If TextBox3.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Exp. Value.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            Try
                '---------------------------------------------------------------------
                Dim Name, BIC, LEI As String
                Name = "" : BIC = "" : LEI = ""
                Dim ExposureValue As Double = 0
                '----------------------------------------------------------------------
                If IsNumeric(TextBox3.Text.Trim) Then
                    ' CLng rounds half to even, so "1234.5" gives 1234 and "1235.5" gives 1236;
                    ' the \ 1 leaves that whole number unchanged.
                    ExposureValue = CLng(CDbl(TextBox3.Text.Trim)) \ 1
                Else
                    MsgBox("You have to specify the Exp. Value.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                Name = txtName.Text.Trim
                BIC = txtBIC.Text.Trim
                LEI = txtLEI.Text.Trim
                ' Empty codes are accepted; a non-empty BIC must be exactly 11 characters, so an
                ' 8-character one is rejected and nothing is written.
                If BIC.Length > 0 Then If BIC.Length <> 11 Then MsgBox("The BIC code is not valid. It should be 11 characters.", MsgBoxStyle.Critical) : Exit Sub
                If LEI.Length > 0 Then If LEI.Length <> 20 Then MsgBox("The LEI code is not valid. It should be 20 characters.", MsgBoxStyle.Critical) : Exit Sub
                '----------------------------------------------------------------------
                Dim CmdUpdate As String
                If NewRecord = False Then
                    ' OleDb binds the four ? markers by position, so parameters must be added in
                    ' the order Name, BIC, LEI, fund code; the flag is always set to 1.
                    CmdUpdate = "UPDATE AIFCCPExposures SET [CCPExposureFlag]=1,[CCPExposureValue]=" & ExposureValue & ",[CCPIdentificationEntityName]=?,[EntityIdentificationBIC]=?,[EntityIdentificationLEI]=? WHERE Ranking =" & RecordID & " AND AIFcode=?;"
                End If
                Dim cmd As New OleDb.OleDbCommand(CmdUpdate, objConn)
                cmd.Parameters.AddWithValue("?", Name)
                cmd.Parameters.AddWithValue("?", BIC)
                cmd.Parameters.AddWithValue("?", LEI)
                ' A Nothing fund code is sent as an empty string.
                cmd.Parameters.AddWithValue("?", If(FundCode, ""))
                cmd.ExecuteNonQuery()
                ' The result is set before the message box so the caller sees OK once Close
                ' returns.
                DialogResult = System.Windows.Forms.DialogResult.OK
                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
                Me.Close()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try
        Catch er As Exception
            MsgBox(er.Message)
        End Try
    End Sub

    Public Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)
        InitializeComponent()
        RecordID = NewID
        FundCode = NewCode
        ' RecordID must be set before NewRecord, because the setter copies it into the ranking
        ' box when editing an existing entry.
        NewRecord = NewEntry
    End Sub
End Class
