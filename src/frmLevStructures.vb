' A dialog that adds or edits one row of the AIFControlledStructures table for the fund code
' passed to its constructor. The constructor stores the record ID and fund code, then sets the
' mode. On OK, the handler checks the input fields and runs either a parameterised UPDATE or an
' INSERT through objConn. On success it closes the form with DialogResult.OK.
Imports System.Data.OleDb
Public Class frmLevStructures
    Dim LNewRecord As Boolean = True
    Dim RecordID As Integer
    Dim FundCode As String


    ''' <summary>
    ''' When set to False, the setter shows the current RecordID in Label1, so RecordID must already
    ''' hold its final value.
    ''' </summary>
    Public Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(ByVal Value As Boolean)
            LNewRecord = Value

            If NewRecord = False Then
                Label1.Text = RecordID
            End If
        End Set
    End Property

    ''' <summary>
    ''' Checks run in order: name, then value, then BIC and LEI lengths. The first failure shows a
    ''' message and exits without touching the database.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            'first check if all fields are valid

            If txtName.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Entity Name.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If TextBox3.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Value.", MsgBoxStyle.Critical)
                Exit Sub
            End If


            Try

                Dim sql As String = ""

                Dim LControlledStructureEntityName As String = ""
                Dim EntityIdentificationBIC As String = ""
                Dim EntityIdentificationLEI As String = ""


                Dim LControlledStructureExposureValue As Double

                ' A non-numeric value gets the same message as an empty one. CType to Long drops
                ' any fraction by rounding, so "12.6" is saved as 13. A numeric string too large
                ' for Long, such as "1e30", throws; the inner Catch reports it as "Error updating
                ' database.".
                If IsNumeric(TextBox3.Text.Trim) Then
                    LControlledStructureExposureValue = CType(TextBox3.Text.Trim, Long) / 1
                Else
                    MsgBox("You have to specify the Value.", MsgBoxStyle.Critical)
                    Exit Sub
                End If


                'ok all fields are valid
                LControlledStructureEntityName = txtName.Text.Trim
                EntityIdentificationBIC = txtBIC.Text.Trim
                EntityIdentificationLEI = txtLEI.Text.Trim


                ' An empty BIC or LEI passes and is stored as an empty string. A non-empty one
                ' must be exactly 11 (BIC) or 20 (LEI) characters after trimming.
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

                If NewRecord = False Then

                    sql = "UPDATE AIFControlledStructures SET [ControlledStructureEntityName]=?" _
                        & ",[EntityIdentificationBIC]=?" _
                        & ",[EntityIdentificationLEI]=?" _
                        & ",[ControlledStructureExposureValue]=?" _
                        & " WHERE AIFRecordNumber =? AND AIFcode=?;"

                Else
                    sql = "INSERT INTO AIFControlledStructures (AIFcode,ControlledStructureEntityName,EntityIdentificationBIC,EntityIdentificationLEI,ControlledStructureExposureValue) values (?,?,?,?,?)"

                End If

                ' OleDb binds parameters by position and ignores their names. Each AddWithValue
                ' sequence must therefore follow the order of the ? marks: the four SET values,
                ' then the ID and fund code for UPDATE, or the fund code first for INSERT.
                Dim sqlcmd As OleDbCommand = New OleDbCommand(sql, objConn)
                If NewRecord = False Then
                    sqlcmd.Parameters.AddWithValue("@name", LControlledStructureEntityName)
                    sqlcmd.Parameters.AddWithValue("@bic", EntityIdentificationBIC)
                    sqlcmd.Parameters.AddWithValue("@lei", EntityIdentificationLEI)
                    sqlcmd.Parameters.AddWithValue("@value", LControlledStructureExposureValue)
                    sqlcmd.Parameters.AddWithValue("@id", RecordID)
                    sqlcmd.Parameters.AddWithValue("@code", FundCode)
                Else
                    sqlcmd.Parameters.AddWithValue("@code", FundCode)
                    sqlcmd.Parameters.AddWithValue("@name", LControlledStructureEntityName)
                    sqlcmd.Parameters.AddWithValue("@bic", EntityIdentificationBIC)
                    sqlcmd.Parameters.AddWithValue("@lei", EntityIdentificationLEI)
                    sqlcmd.Parameters.AddWithValue("@value", LControlledStructureExposureValue)
                End If
                sqlcmd.ExecuteNonQuery()
                ' DialogResult is set before Close so the calling code sees OK only when the write
                ' succeeded.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
                Me.Close()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        RecordID = NewID
        FundCode = NewCode

        ' Set last: the setter copies RecordID into Label1, so the ID and the designer
        ' controls must exist first.
        NewRecord = NewEntry

    End Sub

End Class
