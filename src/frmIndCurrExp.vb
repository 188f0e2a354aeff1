Imports System.Data.OleDb

Public Class frmIndCurrExp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Backing field for NewRecord, True by default. False means the form edits an existing row,
    ''' identified by RecordID and FundCode.
    ''' </summary>
    Private LNewRecord As Boolean = True
    Private RecordID As Integer
    Private FundCode As String

    ''' <summary>
    ''' Setting this to False also shows RecordID in Label1, so RecordID must already hold its final
    ''' value.
    ''' </summary>
    Public Property NewRecord As Boolean
        Get
            Return LNewRecord
        End Get
        Set(value As Boolean)
            LNewRecord = value
            If Not NewRecord Then
                Label1.Text = RecordID
            End If
        End Set
    End Property

    ''' <summary>
    ''' NewEntry picks insert or update mode, and NewID and NewCode identify the fund row used by
    ''' cmdOK_Click.
    ''' </summary>
    Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        RecordID = NewID
        FundCode = NewCode
        ' This must come after RecordID is set, or the setter shows 0 in Label1 when editing.
        NewRecord = NewEntry
        ' Add any initialization after the InitializeComponent() call.
    End Sub


    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim myCommand As OleDbCommand
            Dim strSQL As String
            Dim CurrType As String
            Dim CurrVal1, CurrVal2 As Double
            CurrType = ""
            CurrVal1 = 0
            CurrVal2 = 0
            ' The emptiness checks come before the numeric checks, so a blank box gets its own
            ' message. The currency needs at least three characters after trimming.
            If TextBox40.Text.Trim.Length < 3 Then
                MsgBox("You have to specify the Currency.", MsgBoxStyle.Critical)
                Return
            End If
            If TextBox1.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Long Value.", MsgBoxStyle.Critical)
                Return
            End If
            If TextBox3.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Short Value.", MsgBoxStyle.Critical)
                Return
            End If

            CurrType = TextBox40.Text
            ' CLng rounds to a whole number, with halves going to the even neighbour ("1234.6"
            ' becomes 1235, "2.5" becomes 2). Dividing by 1 then turns the result into a Double.
            If IsNumeric(TextBox1.Text.Trim) Then
                CurrVal1 = CLng(TextBox1.Text.Trim) / 1
            Else
                MsgBox("You have to specify the Long Value.", MsgBoxStyle.Critical)
                Return
            End If
            If IsNumeric(TextBox3.Text.Trim) Then
                CurrVal2 = CLng(TextBox3.Text.Trim) / 1
            Else
                MsgBox("You have to specify the Short Value.", MsgBoxStyle.Critical)
                Return
            End If
            Try
                ' OleDb fills "?" placeholders by position, not by name, so the order of
                ' AddWithValue calls must match the placeholder order. That is why RecordID and
                ' FundCode are added last, for the WHERE clause.
                If Not NewRecord Then
                    strSQL = "UPDATE AIFCurrencyExposures SET [ExposureCurrency]=?,[LongPositionValue]=?,[ShortPositionValue]=? WHERE AIFRecordNumber =? AND AIFcode=?;"
                    myCommand = New OleDbCommand(strSQL, objConn)
                    myCommand.Parameters.AddWithValue("@ExposureCurrency", CurrType)
                    myCommand.Parameters.AddWithValue("@LongPositionValue", CurrVal1)
                    myCommand.Parameters.AddWithValue("@ShortPositionValue", CurrVal2)
                    myCommand.Parameters.AddWithValue("@AIFRecordNumber", RecordID)
                    myCommand.Parameters.AddWithValue("@AIFcode", FundCode)
                Else
                    ' The insert does not supply AIFRecordNumber; only the fund code, currency and
                    ' the two values are written.
                    strSQL = "INSERT INTO AIFCurrencyExposures (AIFcode,ExposureCurrency,LongPositionValue,ShortPositionValue) values (?,?,?,?)"
                    myCommand = New OleDbCommand(strSQL, objConn)
                    myCommand.Parameters.AddWithValue("@AIFcode", FundCode)
                    myCommand.Parameters.AddWithValue("@ExposureCurrency", CurrType)
                    myCommand.Parameters.AddWithValue("@LongPositionValue", CurrVal1)
                    myCommand.Parameters.AddWithValue("@ShortPositionValue", CurrVal2)
                End If
                ' DialogResult becomes OK only after the command runs. On a database error the
                ' inner Catch shows the message and the form stays open for another try.
                myCommand.ExecuteNonQuery()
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
End Class
