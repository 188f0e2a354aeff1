''' <summary>
''' Adds or edits one row of AIFAssumptions for a single fund, keyed by the fund code and the
''' question number. The constructor stores the fund code and sets NewRecord, which picks insert or
''' update mode and locks the number box when editing. cmdOK_Click checks both boxes and rejects a
''' question number the fund already uses. It then runs a parameterised INSERT or UPDATE on objConn
''' and closes with DialogResult.OK, while any error only shows a message box.
''' </summary>
Public Class frmAssumptionsAIF
    Dim LNewRecord As Boolean = True
    Public Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(ByVal Value As Boolean)
            ' Once False, the box stays read-only even if True is set later.
            LNewRecord = Value
            ' The question number is the key of the row being edited, so it cannot change.
            If NewRecord = False Then
                TextBox1.ReadOnly = True
            End If
        End Set
    End Property
    ''' <summary>
    ''' Every query in cmdOK_Click filters on this together with the question number, so different
    ''' funds may reuse the same number.
    ''' </summary>
    Dim FundCode As String
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim StringSQL As String
            Dim oSQLcmd As New OleDb.OleDbCommand

            If TextBox1.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Question Number.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' A value such as 2.5 passes this check and is rounded by CInt to 2; a number too
            ' large for Integer makes CInt throw into the outer Catch.
            If Not IsNumeric(TextBox1.Text.Trim) Then
                MsgBox("The Question Number is not valid. It should be a number.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If TextBox2.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Description.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Dim QuestionNumber As Integer = CInt(TextBox1.Text.Trim)
            Dim Description As String = TextBox2.Text.Trim

            If NewRecord Then
                ' A new question must not reuse a number the fund already has.
                Dim dt As New DataTable
                ' The ? marks take FundCode and then QuestionNumber, the same order in which the
                ' parameters are added below.
                Dim dtc As New OleDb.OleDbCommand("SELECT * FROM AIFAssumptions WHERE AIFcode=? AND QuestionNumber=?", objConn)
                dtc.Parameters.AddWithValue("?", FundCode)
                dtc.Parameters.AddWithValue("?", QuestionNumber)
                Dim da As New OleDb.OleDbDataAdapter(dtc)
                da.Fill(dt)
                If dt.Rows.Count > 0 Then
                    MsgBox("The Question Number already exists.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Try
                If NewRecord = False Then
                    ' The description comes first, followed by the two key values, so the
                    ' parameters must be added in that order.
                    StringSQL = "UPDATE AIFAssumptions SET [AssumptionDescription]=? WHERE AIFcode=? AND QuestionNumber=?;"
                    oSQLcmd.Parameters.AddWithValue("@AssumptionDescription", Description)
                    oSQLcmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oSQLcmd.Parameters.AddWithValue("@QuestionNumber", QuestionNumber)
                Else
                    StringSQL = "INSERT INTO AIFAssumptions (AIFcode,QuestionNumber,AssumptionDescription) values (?,?,?)"
                    oSQLcmd.Parameters.AddWithValue("@AIFcode", FundCode)
                    oSQLcmd.Parameters.AddWithValue("@QuestionNumber", QuestionNumber)
                    oSQLcmd.Parameters.AddWithValue("@AssumptionDescription", Description)
                End If

                oSQLcmd.CommandText = StringSQL
                oSQLcmd.Connection = objConn
                ' objConn must already be open here, because ExecuteNonQuery does not open it.
                oSQLcmd.ExecuteNonQuery()
                DialogResult = Windows.Forms.DialogResult.OK
                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
                Me.Close()
            Catch exp As Exception
                ' A failed statement leaves the form open with its entries, so the user can
                ' correct them and try again.
                MsgBox(exp.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub New(ByVal NewEntry As Boolean, ByVal NewCode As String)
        InitializeComponent()
        ' FundCode is set before NewRecord so that it holds the fund by the time the form can be
        ' used.
        FundCode = NewCode
        NewRecord = NewEntry
    End Sub
End Class
