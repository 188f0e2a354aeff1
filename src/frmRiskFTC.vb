' Validates one ranked counterparty exposure entry and writes it to AIFCounterPartyExposures. The
' constructor stores the row's ranking and fund code, and for an existing entry it locks the rank
' combo to that ranking. On OK, each check shows a message and returns before any database work is
' done. An UPDATE with positional parameters then sets the flag and the values on the row matching
' the ranking, category 'F' and the fund code. Errors are shown in message boxes, and a successful
' save closes the form with an OK result.
Imports System.Data.OleDb

Public Class frmRiskFTC
    ''' <summary>
    ''' Backing field for NewRecord, which is True until the constructor assigns it.
    ''' </summary>
    Dim LNewRecord As Boolean = True

    ''' <summary>
    ''' Must run InitializeComponent first, and set RecordID before NewRecord, because the
    ''' NewRecord setter copies RecordID into ComboBox2.
    ''' </summary>
    Public Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        RecordID = NewID
        FundCode = NewCode
        NewRecord = NewEntry
    End Sub

    Public Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(ByVal value As Boolean)
            LNewRecord = value
            ' An existing entry keeps its rank: the combo shows RecordID and is locked.
            If NewRecord = False Then
                ComboBox2.Text = RecordID
                ComboBox2.Enabled = False
            End If
        End Set
    End Property
    ''' <summary>
    ''' Ranking of the row being edited; the UPDATE's WHERE clause uses this value, not the combo
    ''' text, to pick the row.
    ''' </summary>
    Private RecordID As Integer
    ''' <summary>
    ''' Matched against AIFcode; if it is Nothing, an empty string is sent instead.
    ''' </summary>
    Dim FundCode As String

    ''' <summary>
    ''' Checks run in order: rank, name, rate, BIC, LEI. The first failure returns early, so no
    ''' partial write happens.
    ''' </summary>
    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Try

            If ComboBox2.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Ranking (1 to 5).", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' CInt throws on non-numeric text, and the outer Catch reports it; "7" passes the
            ' blank check but is rejected here.
            If CInt(ComboBox2.Text) < 1 Or CInt(ComboBox2.Text) > 5 Then
                MsgBox("You have to specify the Ranking (1 to 5).", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If txtName.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Entity Name.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If TextBox3.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Exp. Rate.", MsgBoxStyle.Critical)
                Exit Sub
            End If


            Dim intInstID As Integer = CInt(ComboBox2.Text.Trim)

            Try

                Dim strAIFCounterpartyName As String = ""
                Dim ssql As String
                Dim strEntityIdentificationBIC As String = ""
                Dim strEntityIdentificationLEI As String = ""

                Dim stotal As String
                ' The comma becomes a point so the invariant-culture parse below accepts either
                ' separator, e.g. "2,5" becomes "2.5" and parses as 2.5.
                If IsNumeric(TextBox3.Text.Trim) = True Then
                    stotal = TextBox3.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the Exp. Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                strAIFCounterpartyName = txtName.Text.Trim
                strEntityIdentificationBIC = txtBIC.Text.Trim
                strEntityIdentificationLEI = txtLEI.Text.Trim

                ' A blank BIC or LEI is allowed and stored as an empty string; a non-blank one
                ' must be exactly 11 or 20 characters after trimming.
                If strEntityIdentificationBIC.Length > 0 Then
                    If strEntityIdentificationBIC.Length <> 11 Then
                        MsgBox("The BIC code is not valid. It should be 11 characters.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If
                If strEntityIdentificationLEI.Length > 0 Then
                    If strEntityIdentificationLEI.Length <> 20 Then
                        MsgBox("The LEI code is not valid. It should be 20 characters.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If

                If NewRecord = False Then
                    ssql = ("UPDATE AIFCounterPartyExposures SET [CounterpartyExposureFlag]=1,[CounterpartyTotalExposureRate]=?,[CounterpartyIdentificationEntityName]=?,[EntityIdentificationBIC]=?,[EntityIdentificationLEI]=? WHERE Ranking =? AND CounterpartyExposuresCategory='F' AND AIFcode=?;")
                End If

                ' OleDb binds "?" placeholders by position, so the AddWithValue calls must keep
                ' the placeholders' order: rate, name, BIC, LEI, ranking, fund code.
                Dim cmd As New OleDbCommand(ssql, objConn)
                cmd.Parameters.AddWithValue("?", Double.Parse(stotal, Globalization.CultureInfo.InvariantCulture))
                cmd.Parameters.AddWithValue("?", strAIFCounterpartyName)
                cmd.Parameters.AddWithValue("?", strEntityIdentificationBIC)
                cmd.Parameters.AddWithValue("?", strEntityIdentificationLEI)
                cmd.Parameters.AddWithValue("?", RecordID)
                cmd.Parameters.AddWithValue("?", If(FundCode, ""))
                cmd.ExecuteNonQuery()

                Me.DialogResult = Windows.Forms.DialogResult.OK
                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)

                Me.Close()

            Catch ex As Exception
                ' Failures from the parse or from the command execution are reported here with a
                ' title, and the form stays open for correction.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try

        Catch ex As Exception
            ' Conversion errors raised by the rank checks land here.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
