Imports System.Data.OleDb

Public Class frmRiskCTF

    ''' <summary>
    ''' Tracks whether the dialog adds a row or edits one; only False leads to the UPDATE path in
    ''' cmdOK_Click.
    ''' </summary>
    Private LNewRecord As Boolean = True
    ''' <summary>
    ''' Ranking of the row being edited; it is used in the UPDATE's WHERE clause, not the text shown
    ''' in the combo box.
    ''' </summary>
    Dim RecordID As Integer
    ''' <summary>
    ''' Fund code that limits the UPDATE to one AIF; Nothing is sent as an empty string.
    ''' </summary>
    Dim FundCode As String

    Property NewRecord() As Boolean
        Get
            NewRecord = LNewRecord
        End Get
        Set(ByVal Value As Boolean)
            LNewRecord = Value

            ' When editing, the ranking box shows RecordID and is locked so the key of the row
            ' cannot be changed.
            If NewRecord = False Then
                ComboBox2.Text = RecordID
                ComboBox2.Enabled = False
            End If
        End Set
    End Property


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            '  date obligatorii
            If ComboBox2.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Ranking (1 to 5).", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' Accepts rankings 1 to 5, so "3" passes and "7" is rejected; non-numeric text makes
            ' CInt throw, and the outer handler shows that error.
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

            Dim investortype As Integer = CInt(ComboBox2.Text.Trim)

            Try
                Dim ENTITYNAME As String = ""
                Dim EntityIdentificationBIC As String = ""
                Dim EntityIdentificationLEI As String = ""
                Dim TOTALExPRATE As String

                ' IsNumeric is checked first; then a decimal comma becomes a dot, so "0,25"
                ' becomes "0.25".
                If IsNumeric(TextBox3.Text.Trim) Then
                    TOTALExPRATE = TextBox3.Text.Trim.Replace(",", ".")
                Else
                    MsgBox("You have to specify the Exp. Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                ENTITYNAME = txtName.Text.Trim
                EntityIdentificationBIC = txtBIC.Text.Trim
                EntityIdentificationLEI = txtLEI.Text.Trim

                ' BIC is optional, but if given it must be exactly 11 characters, so an
                ' 8-character code is rejected.
                If EntityIdentificationBIC.Length > 0 Then
                    If EntityIdentificationBIC.Length <> 11 Then
                        MsgBox("The BIC code is not valid. It should be 11 characters.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If

                ' LEI is optional, but if given it must be exactly 20 characters.
                If EntityIdentificationLEI.Length > 0 Then
                    If EntityIdentificationLEI.Length <> 20 Then
                        MsgBox("The LEI code is not valid. It should be 20 characters.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If

                Dim strSQL As String
                If NewRecord = False Then
                    ' The rate is placed straight into the SQL text, while the name, BIC, LEI and
                    ' fund code go through ? placeholders.
                    strSQL = "UPDATE AIFCounterPartyExposures SET [CounterpartyExposureFlag]=1,[CounterpartyTotalExposureRate]=" & TOTALExPRATE & ",[CounterpartyIdentificationEntityName]=?,[EntityIdentificationBIC]=?,[EntityIdentificationLEI]=? WHERE Ranking =" & RecordID & " AND CounterpartyExposuresCategory='C' AND AIFcode=?;"
                End If

                ' Uses the shared connection objConn, which must already be open for
                ' ExecuteNonQuery to succeed.
                Dim cmdSQL As New OleDbCommand(strSQL, objConn)
                ' OleDb binds parameters by position, not by name, so these four calls must stay
                ' in the same order as the ? marks.
                cmdSQL.Parameters.AddWithValue("@EntityName", ENTITYNAME)
                cmdSQL.Parameters.AddWithValue("@EntityBIC", EntityIdentificationBIC)
                cmdSQL.Parameters.AddWithValue("@EntityLEI", EntityIdentificationLEI)
                cmdSQL.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                cmdSQL.ExecuteNonQuery()

                ' DialogResult is set before Close so the caller sees OK only after the update
                ' succeeds.
                Me.DialogResult = Windows.Forms.DialogResult.OK

                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)

                Me.Close()
            Catch MyEx As Exception
                MsgBox(MyEx.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try
        Catch MyEx As Exception
            MsgBox(MyEx.Message)
        End Try
    End Sub

    Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)
        InitializeComponent()
        RecordID = NewID
        FundCode = NewCode

        ' Assigned last because the NewRecord setter copies RecordID into the ranking box, so
        ' RecordID has to be set first.
        NewRecord = NewEntry
    End Sub

End Class
