''' <summary>
''' Adds or edits one prime broker row tied to a fund code. The constructor stores the record number
''' and fund code, then picks insert or edit mode; edit mode shows the record number in Label1. On
''' OK the name is required, BIC and LEI are length-checked only when filled in, and a parameterized
''' statement runs on the connection objConn; success sets DialogResult to OK.
''' </summary>
Public Class frmBrokers
    ''' <summary>
    ''' Defaults to insert mode until the constructor assigns the real mode.
    ''' </summary>
    Dim LNewRecord As Boolean = True
    Public Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(ByVal Value As Boolean)
            LNewRecord = Value
            ' Reads back through the getter, so it sees the value just stored; an integer RecordID
            ' such as 42 shows as "42".
            If NewRecord = False Then
                Label1.Text = RecordID
            End If
        End Set
    End Property
    Dim RecordID As Integer
    Dim FundCode As String
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim StringSQL As String, strMsg As String
            Dim oSQLcmd As New OleDb.OleDbCommand ' Set up a new Command object.

            Dim Name As String, LEI As String, BIC As String

            If txtName.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Name.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            Name = txtName.Text.Trim
            LEI = txtLEI.Text.Trim
            BIC = txtBIC.Text.Trim
            ' A blank BIC or LEI is allowed and saved as an empty string, but a filled one must
            ' match exactly, so an 8-character BIC is rejected.
            If BIC.Length > 0 Then
                If BIC.Length <> 11 Then
                    MsgBox("The BIC code is not valid. It should be 11 characters.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            If LEI.Length > 0 Then
                If LEI.Length <> 20 Then
                    MsgBox("The LEI code is not valid. It should be 20 characters.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Try
                ' Build the SQL statement to be used next.
                If NewRecord = False Then
                    ' OleDb binds ? placeholders by position, not by name, so parameters are added
                    ' in the order the ? marks appear: name, BIC, LEI, then the fund code in the
                    ' WHERE clause.
                    StringSQL = "UPDATE AIFPrimeBrokers SET [EntityName]=?,[EntityIdentificationBIC]=?,[EntityIdentificationLEI]=? WHERE PrimeBrokersRecordNumber =" & RecordID & " AND AIFcode=?;"
                    oSQLcmd.Parameters.AddWithValue("@EntityName", Name)
                    oSQLcmd.Parameters.AddWithValue("@EntityIdentificationBIC", BIC)
                    oSQLcmd.Parameters.AddWithValue("@EntityIdentificationLEI", LEI)
                    ' A fund code of Nothing is sent as an empty string.
                    oSQLcmd.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                    strMsg = "Database succesfully updated."
                Else
                    ' Here the fund code comes first, matching the column list.
                    StringSQL = "INSERT INTO AIFPrimeBrokers (AIFcode,EntityName,EntityIdentificationBIC,EntityIdentificationLEI) values (?,?,?,?)"
                    oSQLcmd.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                    oSQLcmd.Parameters.AddWithValue("@EntityName", Name)
                    oSQLcmd.Parameters.AddWithValue("@EntityIdentificationBIC", BIC)
                    oSQLcmd.Parameters.AddWithValue("@EntityIdentificationLEI", LEI)
                    strMsg = "Database succesfully updated."
                End If

                ' Execute the statement.
                oSQLcmd.CommandText = StringSQL
                oSQLcmd.Connection = objConn  ' use the connection to the database set up earlier.
                oSQLcmd.ExecuteNonQuery()
                ' For a form shown with ShowDialog this closes it and returns OK; on an error it
                ' is not set, so the dialog stays open.
                DialogResult = Windows.Forms.DialogResult.OK
                MsgBox(strMsg, MsgBoxStyle.Information)

            Catch exp As Exception
                MsgBox(exp.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)
        InitializeComponent()
        RecordID = NewID
        FundCode = NewCode
        ' Set last: the NewRecord setter copies RecordID into Label1, so assigning it earlier
        ' would show 0 instead of the record number.
        NewRecord = NewEntry
    End Sub
End Class
