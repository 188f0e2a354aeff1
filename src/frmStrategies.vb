' Inserts or updates one row of AIFInvestmentStrategies through OleDb, picking between the two
' with the NewRecord flag. The constructor stores the record number and fund code, then sets
' NewRecord and PredType, whose setters adjust the form: NewRecord shows the record number in
' Label1 for edits, and PredType locks the dialog to one category. When OK is clicked, cmdOK_Click
' reads the checked category and its combo box and validates the strategy code, NAV and
' description. It then builds the SQL statement, runs it on objConn, and sets DialogResult to OK
' when the statement succeeds.
Imports System.Data.OleDb


Public Class frmStrategies

    ''' <summary>
    ''' True means the dialog inserts a new row; False means it updates the row identified by
    ''' RecordID and FundCode.
    ''' </summary>
    Private LNewRecord As Boolean = True
    ''' <summary>
    ''' Matched against AIFRecordNumber in the UPDATE and shown in Label1; inserts do not use it.
    ''' </summary>
    Private RecordID As Int32
    ''' <summary>
    ''' Bound to AIFcode in both statements; Nothing is sent as an empty string.
    ''' </summary>
    Private FundCode As String
    ''' <summary>
    ''' Starts empty, so the PredType setter's Select matches nothing until a code is assigned.
    ''' </summary>
    Private LPredType As String = ""


    ''' <summary>
    ''' Setting False copies RecordID into Label1, so RecordID must already hold the right value;
    ''' setting True leaves Label1 unchanged.
    ''' </summary>
    Public Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(ByVal value As Boolean)
            LNewRecord = value

            If (Not NewRecord) Then
                Label1.Text = RecordID
            End If
        End Set
    End Property

        ''' <summary>
        ''' Each of HFND, PEQF, REST, FOFS and OTHR checks radio buttons 1 to 5 in turn and disables
        ''' the other four buttons and their matching combo boxes. NONE or any other value leaves
        ''' every control enabled. Nothing is re-enabled, so controls disabled by an earlier
        ''' assignment stay disabled after a later one.
        ''' </summary>
        Public Property PredType() As String
            Get
                Return LPredType
            End Get
            Set(ByVal value As String)
                LPredType = value
                Select Case PredType
                    Case "HFND"
                        RadioButton1.Checked = True
                        RadioButton2.Enabled = False
                        RadioButton3.Enabled = False
                        RadioButton4.Enabled = False
                        RadioButton5.Enabled = False
                        ComboBox2.Enabled = False
                        ComboBox3.Enabled = False
                        ComboBox4.Enabled = False
                        ComboBox5.Enabled = False

                    Case "PEQF"
                        RadioButton2.Checked = True
                        RadioButton1.Enabled = False
                        RadioButton3.Enabled = False
                        RadioButton4.Enabled = False
                        RadioButton5.Enabled = False
                        ComboBox1.Enabled = False
                        ComboBox3.Enabled = False
                        ComboBox4.Enabled = False
                        ComboBox5.Enabled = False

                    Case "REST"
                        RadioButton3.Checked = True
                        RadioButton1.Enabled = False
                        RadioButton2.Enabled = False
                        RadioButton4.Enabled = False
                        RadioButton5.Enabled = False
                        ComboBox1.Enabled = False
                        ComboBox2.Enabled = False
                        ComboBox4.Enabled = False
                        ComboBox5.Enabled = False

                    Case "FOFS"
                        RadioButton4.Checked = True
                        RadioButton1.Enabled = False
                        RadioButton2.Enabled = False
                        RadioButton3.Enabled = False
                        RadioButton5.Enabled = False
                        ComboBox1.Enabled = False
                        ComboBox2.Enabled = False
                        ComboBox3.Enabled = False
                        ComboBox5.Enabled = False

                    Case "OTHR"
                        RadioButton5.Checked = True
                        RadioButton1.Enabled = False
                        RadioButton2.Enabled = False
                        RadioButton3.Enabled = False
                        RadioButton4.Enabled = False
                        ComboBox1.Enabled = False
                        ComboBox2.Enabled = False
                        ComboBox3.Enabled = False
                        ComboBox4.Enabled = False


                    Case "NONE"
                End Select


            End Set
        End Property


    Public Sub New(ByVal NewEntry As Boolean, ByVal NewID As Int32, ByVal NewCode As String, ByVal NewPredType As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' RecordID must be set before NewRecord, because the NewRecord setter shows it in
        ' Label1.
        RecordID = NewID
        FundCode = NewCode
        NewRecord = NewEntry
        ' PredType is assigned after InitializeComponent because its setter touches the radio
        ' buttons and combo boxes, which must already exist.
        PredType = NewPredType
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Validation runs in this order: category and code, primary flag, NAV, then description. The
    ''' first failure shows a message and returns with nothing written and the dialog still open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Try
            Dim PrimaryStrategyFlag As Integer
            Dim strCategory As String = ""
            Dim strCode As String = ""
            ' This default of 0 is what gets written for the MULT_ codes, which require an empty
            ' NAV box.
            Dim StrategyNAVRate As String = "0"
            Dim StrategyTypeOtherDescription As String = ""

            ' The category letter comes from the checked radio button, and the strategy code is
            ' the first nine characters of that button's combo box text. For example, text of
            ' exactly MULT_HFND is kept whole, while shorter trimmed text is rejected.
            If RadioButton1.Checked Then
                strCategory = "H"

                If ComboBox1.Text.Trim.Length < 9 Then
                    MsgBox("You have to specify the Strategy.", MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    strCode = ComboBox1.Text.Substring(0, 9)
                End If

            ElseIf RadioButton2.Checked Then
                strCategory = "P"

                If ComboBox2.Text.Trim.Length < 9 Then
                    MsgBox("You have to specify the Strategy.", MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    strCode = ComboBox2.Text.Substring(0, 9)
                End If

            ElseIf RadioButton3.Checked Then
                strCategory = "R"
                If ComboBox3.Text.Trim.Length < 9 Then
                    MsgBox("You have to specify the Strategy.", MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    strCode = ComboBox3.Text.Substring(0, 9)
                End If


            ElseIf RadioButton4.Checked Then
                strCategory = "F"

                If ComboBox4.Text.Trim.Length < 9 Then
                    MsgBox("You have to specify the Strategy.", MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    strCode = ComboBox4.Text.Substring(0, 9)
                End If


            ElseIf RadioButton5.Checked Then
                strCategory = "O"

                If ComboBox5.Text.Trim.Length < 9 Then
                    MsgBox("You have to specify the Strategy.", MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    strCode = ComboBox5.Text.Substring(0, 9)
                End If
            End If

            ' RadioButton7 checked stores 1; any other state stores 0.
            If RadioButton7.Checked Then
                PrimaryStrategyFlag = 1
            Else
                PrimaryStrategyFlag = 0
            End If


            ' For the three MULT_ codes, the NAV box must be empty and the user must confirm the
            ' multi-strategy rules; answering No returns without writing anything.
            If strCode = "MULT_HFND" Or strCode = "MULT_PEQF" Or strCode = "MULT_REST" Then
                If TextBox1.Text.Trim.Length > 0 Then
                    MsgBox("NAV Should be empty if Strategy Code is MULT_HFND or MULT_PEQF or MULT_REST.", MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    If MsgBox("If you define the Strategy Code as ""MULT_PEQF"", ""MULT_HFND"" or ""MULT_REST"" you need to:" & vbLf &
                              "- Mark the ""Is Primary Strategy"" flag of the multi strategy as ""Yes"" and leave the ""Strategy NAV Percentage"" empty." & vbLf &
                              "- Report at least 2 other different fund investment strategy codes." & vbLf &
                              "- Mark the ""Is Primary Strategy"" flag,of the additional strategies reported, as  ""No"" and the Strategy NAV Percentage set to a percentage." & vbLf &
                              "- Check that the sum of the ""Strategy NAV Percentage"" for the additional strategies you report must be equal to 100." & vbLf & vbLf &
                              "Continue?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If

            Else
                If TextBox1.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the NAV.", MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    ' After IsNumeric accepts the trimmed text, commas become dots so the value
                    ' can be placed in the SQL as a literal. For example, 12,5 is written as 12.5.
                    If IsNumeric(TextBox1.Text.Trim) Then
                        StrategyNAVRate = TextBox1.Text.ToString.Replace(",", ".")
                    Else
                        MsgBox("You have to specify the NAV.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If
            End If

            ' A code beginning with OTHR, in any letter case, requires a description. For every
            ' other code the description is stored as an empty string.
            If strCode.Substring(0, 4).ToUpper = "OTHR" Then
                If TextBox2.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Description for Strategy Type Other .", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                StrategyTypeOtherDescription = TextBox2.Text.Trim
            End If


            ' Errors raised while building or running the statement are reported here with their
            ' own caption and leave DialogResult unset.
            Try
                Dim strsql As String

                ' Only the primary flag and the NAV rate are concatenated into the SQL text; the
                ' category, code, description and fund code go through ? placeholders.
                If NewRecord = False Then
                    strsql = "UPDATE AIFInvestmentStrategies SET [InvestmentStrategiesCategory]=?,[StrategyType]=?,[PrimaryStrategyFlag]=" & PrimaryStrategyFlag & ",[StrategyNAVRate]=" & StrategyNAVRate & ",[StrategyTypeOtherDescription]=? WHERE AIFRecordNumber =" & RecordID & " AND AIFcode=?;"
                Else
                    strsql = "INSERT INTO AIFInvestmentStrategies (AIFcode,InvestmentStrategiesCategory,StrategyType,PrimaryStrategyFlag,StrategyNAVRate,StrategyTypeOtherDescription) values (?,?,?," & PrimaryStrategyFlag & "," & StrategyNAVRate & ",?)"
                End If


                ' ExecuteNonQuery requires objConn to be open when OK is clicked.
                Dim objCmd As New OleDbCommand(strsql, objConn)

                ' OleDb binds ? placeholders by position, not by name, so the parameters are added
                ' in the order their marks appear. AIFcode comes last for the UPDATE's WHERE
                ' clause and first for the INSERT column list; swapping the order would write
                ' values into the wrong columns.
                If NewRecord = False Then
                    objCmd.Parameters.AddWithValue("@Category", strCategory)
                    objCmd.Parameters.AddWithValue("@StrategyType", strCode)
                    objCmd.Parameters.AddWithValue("@OtherDescription", StrategyTypeOtherDescription)
                    objCmd.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                Else
                    objCmd.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                    objCmd.Parameters.AddWithValue("@Category", strCategory)
                    objCmd.Parameters.AddWithValue("@StrategyType", strCode)
                    objCmd.Parameters.AddWithValue("@OtherDescription", StrategyTypeOtherDescription)
                End If

                objCmd.ExecuteNonQuery()

                ' This is set only after the statement runs without an exception. If the form was
                ' shown with ShowDialog, it closes once the handler returns.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try

        Catch ex As Exception
            ' Catches anything thrown outside the database block, such as during validation, and
            ' shows only the message.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
