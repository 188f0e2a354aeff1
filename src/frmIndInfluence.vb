''' <summary>
''' Adds or edits one row of the AIFCompaniesDominantInfluence table for a single fund code. The
''' constructor stores the record number and fund code, then sets NewRecord, and that flag decides
''' whether clicking OK runs an INSERT or an UPDATE. cmdOK_Click checks the name, BIC, LEI,
''' transaction type and voting rate. It then builds the SQL, binds the positional parameters in the
''' order that statement expects, and runs it on objConn. On success it closes the form with
''' DialogResult.OK.
''' </summary>
Public Class frmIndInfluence
    ''' <summary>
    ''' Starts as True, so the form stays in insert mode unless NewRecord is later set to False.
    ''' </summary>
    Dim LNewRecord As Boolean = True
    Dim RecordID As Integer
    Dim FundCode As String


    Property NewRecord() As Boolean
        Get
            NewRecord = LNewRecord

        End Get
        Set(ByVal value As Boolean)
            LNewRecord = value
            ' Only edit mode writes the record number into Label1. Setting the flag back to True
            ' leaves whatever text the label already had.
            If NewRecord = False Then
                Label1.Text = RecordID
            End If


        End Set
    End Property

    Public Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        RecordID = NewID
        FundCode = NewCode
        ' Must follow the RecordID assignment, because the setter copies RecordID into
        ' Label1 when editing.
        NewRecord = NewEntry

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try


            Dim TransactionType As String = ""
            Dim TransactionDescription As String = ""
            Dim Entityname As String = txtName.Text.Trim
            Dim EntityBIC As String = txtBIC.Text.Trim
            Dim EntityLEI As String = txtLEI.Text.Trim
            Dim VotingRate As String = ""

            ' BIC and LEI are optional, so blank values pass. A non-blank value must be exactly 11
            ' (BIC) or 20 (LEI) characters after trimming, so a 10-character BIC is rejected.
            If EntityBIC.Length > 0 Then
                If EntityBIC.Length <> 11 Then
                    MsgBox("The BIC code is not valid. It should be 11 characters.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            If EntityLEI.Length > 0 Then
                If EntityLEI.Length <> 20 Then
                    MsgBox("The LEI code is not valid. It should be 20 characters.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            If txtName.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Name.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' The first four characters of the combo text are the transaction code, so shorter
            ' text counts as no selection. Only "OTHR" requires a description and stores one.
            ' Every other code stores an empty description.
            If ComboBox4.Text.Trim.Length < 4 Then
                MsgBox("You have to specify the Transaction Type.", MsgBoxStyle.Critical)
                Exit Sub
            Else
                TransactionType = ComboBox4.Text.Substring(0, 4)
                If TransactionType = "OTHR" Then
                    If TextBox43.Text.Trim.Length = 0 Then
                        MsgBox("You have to specify the Description.", MsgBoxStyle.Critical)
                        Exit Sub
                    Else
                        TransactionDescription = TextBox43.Text.Trim
                    End If
                End If
            End If

            If TextBox42.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Voting Rights Rate.", MsgBoxStyle.Critical)
                Exit Sub
            Else
                If IsNumeric(TextBox42.Text.Trim) Then
                    ' The comma is swapped for a dot before the value goes into the SQL text, so
                    ' "12,5" is written as 12.5.
                    VotingRate = TextBox42.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the Voting Rights Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Try

                Dim SqlText As String

                If NewRecord = False Then

                    ' VotingRate and RecordID are placed directly into the statement text. That
                    ' leaves six ? placeholders: the five SET values and the AIFcode in the WHERE
                    ' clause.
                    SqlText = "UPDATE AIFCompaniesDominantInfluence " & _
                              "SET [EntityName]=?," & _
                              "[EntityIdentificationBIC]=?," & _
                              "[EntityIdentificationLEI]=?," & _
                              "[TransactionType]=?," & _
                              "[OtherTransactionTypeDescription]=?," & _
                              "[VotingRightsRate]=" & VotingRate & " " & _
                              "WHERE AIFRecordNumber =" & RecordID & " AND AIFcode=?;"

                Else

                    SqlText = "INSERT INTO AIFCompaniesDominantInfluence " & _
                    "(AIFcode,EntityName,EntityIdentificationBIC,EntityIdentificationLEI,TransactionType,OtherTransactionTypeDescription,VotingRightsRate) " & _
                    "values (?,?,?,?,?,?," & VotingRate & ")"


                End If

                ' OleDb parameters bind by position, not by name. The fund code is therefore added
                ' first for INSERT, where AIFcode is the first column, and last for UPDATE, where
                ' it fills the WHERE clause.
                Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(SqlText, objConn)

                If NewRecord Then
                    objCmd.Parameters.AddWithValue("?", FundCode)
                End If
                objCmd.Parameters.AddWithValue("?", Entityname)
                objCmd.Parameters.AddWithValue("?", EntityBIC)
                objCmd.Parameters.AddWithValue("?", EntityLEI)
                objCmd.Parameters.AddWithValue("?", TransactionType)
                objCmd.Parameters.AddWithValue("?", TransactionDescription)
                If Not NewRecord Then
                    objCmd.Parameters.AddWithValue("?", FundCode)
                End If

                objCmd.ExecuteNonQuery()

                ' The result is set before Close so the caller can tell the save succeeded. If
                ' ExecuteNonQuery throws, the inner Catch shows the message and the form stays
                ' open.
                Me.DialogResult = DialogResult.OK
                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
                Me.Close()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
