Option Explicit On
Imports System.Data.OleDb

''' <summary>
''' Dialog for one market risk measure of a fund. cmdOK_Click checks only the inputs that the chosen
''' measure type uses, then writes every measure column in one INSERT or UPDATE on
''' AIFMarketRiskMeasures, so a row always holds a full set of eleven values.
''' </summary>
Public Class frmRiskMarket

    ''' <summary>
    ''' Starts as True so an instance counts as a new entry until the constructor sets it;
    ''' cmdOK_Click reads it to choose INSERT or UPDATE.
    ''' </summary>
    Dim LNewRecord As Boolean = True

    ''' <summary>
    ''' Only used for an edit: shown in Label1 and matched against AIFRecordNumber in the UPDATE; an
    ''' INSERT ignores it.
    ''' </summary>
    Dim RecordID As Integer
    ''' <summary>
    ''' May be Nothing; every use passes If(FundCode, "") so the database receives an empty string
    ''' instead.
    ''' </summary>
    Dim FundCode As String

    ''' <summary>
    ''' Setting False also shows RecordID in Label1; setting True leaves Label1 as it was.
    ''' </summary>
    Property NewRecord() As Boolean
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


    Public Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        RecordID = NewID
        FundCode = NewCode
        ' RecordID must be set before NewRecord, because the setter copies it into Label1 when
        ' editing an existing entry. On edit the caller fills the boxes from the grid.
        NewRecord = NewEntry

    End Sub

    ''' <summary>
    ''' Runs in two stages: validation in the outer Try, where each failed check shows a message and
    ''' leaves the dialog open, then the write in the inner Try. Nothing is written unless every
    ''' check for the chosen type passes.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try

            Dim Command As OleDbCommand
            Dim Command_Text As String

            ' These defaults are what gets stored for the columns the chosen type does not use: 0
            ' for numbers, an empty string for the VaR method.
            Dim LRiskMeasureType As String = ""
            Dim LRiskMeasureValue As Double = 0
            Dim LLessFiveYears As Double = 0
            Dim LFifthteenYears As Double = 0
            Dim LMoreFifthteenYears As Double = 0
            Dim LCurrentMarket As Double = 0
            Dim LLowerMarket As Double = 0
            Dim LHigherMarket As Double = 0
            Dim LVARValue As Double = 0
            Dim LVARMethod As String = ""
            ' The description is optional and stored for every type, even when empty.
            Dim LDescription As String = TextBox43.Text.Trim
            Dim firstSpace As Integer

            If ComboBox4.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Risk Measure Type.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' The stored type is the code before the first space, so "VAR for Value at Risk" gives
            ' "VAR"; a bare code, as the grid's EDIT passes it, is kept whole.
            LRiskMeasureType = ComboBox4.Text.Trim
            firstSpace = InStr(LRiskMeasureType, " ")
            ' Trim has removed leading spaces, so InStr returns 0 when there is no space and the
            ' whole text stays. Example: "NET_DV01 for ..." has its first space at position 9, so
            ' Substring(0, 8) gives "NET_DV01".
            If firstSpace > 1 Then LRiskMeasureType = LRiskMeasureType.Substring(0, firstSpace - 1)

            ' The AIF file writes only the values of the chosen type, so only those are required.
            ' Values not used by the type are stored as 0.
            Select Case LRiskMeasureType
                Case "NET_EQTY_DELTA", "NET_FX_DELTA", "NET_CTY_DELTA"
                    ' An empty box fails IsNumeric, so this check covers both missing and
                    ' non-numeric input before CDbl converts it.
                    If Not IsNumeric(TextBox2.Text.Trim) Then
                        MsgBox("You have to specify the Risk Measure Value.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    LRiskMeasureValue = CDbl(TextBox2.Text.Trim)

                ' All three maturity buckets are required together; the first missing one, in box
                ' order 1, 3, 4, is reported.
                Case "NET_DV01", "NET_CS01"
                    If Not IsNumeric(TextBox1.Text.Trim) Then
                        MsgBox("You have to specify the Less than 5 years value.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox3.Text.Trim) Then
                        MsgBox("You have to specify the 5 to 15 years value.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox4.Text.Trim) Then
                        MsgBox("You have to specify the More than 15 years value.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    LLessFiveYears = CDbl(TextBox1.Text.Trim)
                    LFifthteenYears = CDbl(TextBox3.Text.Trim)
                    LMoreFifthteenYears = CDbl(TextBox4.Text.Trim)

                ' The boxes run in reverse: TextBox7 holds the current market value, TextBox6 the
                ' lower, TextBox5 the higher.
                Case "VEGA_EXPO"
                    If Not IsNumeric(TextBox7.Text.Trim) Then
                        MsgBox("You have to specify the Current Market value.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox6.Text.Trim) Then
                        MsgBox("You have to specify the Lower Market value.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox5.Text.Trim) Then
                        MsgBox("You have to specify the Higher Market value.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    LCurrentMarket = CDbl(TextBox7.Text.Trim)
                    LLowerMarket = CDbl(TextBox6.Text.Trim)
                    LHigherMarket = CDbl(TextBox5.Text.Trim)

                ' VAR needs both a value and a calculation method; the method is cut to its code
                ' the same way as the type.
                Case "VAR"
                    If Not IsNumeric(TextBox8.Text.Trim) Then
                        MsgBox("You have to specify the VaR Value.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    LVARValue = CDbl(TextBox8.Text.Trim)

                    If ComboBox1.Text.Trim.Length = 0 Then
                        MsgBox("You have to specify the VaR Calculation Method.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    LVARMethod = ComboBox1.Text.Trim
                    firstSpace = InStr(LVARMethod, " ")
                    If firstSpace > 1 Then LVARMethod = LVARMethod.Substring(0, firstSpace - 1)
                    ' Only these three codes pass, so "HISTO for ..." is accepted as "HISTO" while
                    ' any other text stops the save.
                    If LVARMethod <> "HISTO" And LVARMethod <> "MONTE" And LVARMethod <> "PARAM" Then
                        MsgBox("You have to select the VaR Calculation Method.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                ' Any text that did not reduce to one of the listed codes, such as a typed value,
                ' ends here without saving.
                Case Else
                    MsgBox("You have to select the Risk Measure Type.", MsgBoxStyle.Critical)
                    Exit Sub
            End Select


            Try
                If NewRecord = False Then

                    ' Takes thirteen parameters: the eleven measure values in SET order, then the
                    ' record number and fund code for the WHERE.
                    Command_Text = "UPDATE AIFMarketRiskMeasures SET [RiskMeasureType]=?,[RiskMeasureValue]=?,[LessFiveYearsRiskMeasureValue]=?,[FifthteenYearsRiskMeasureValue]=?,[MoreFifthteenYearsRiskMeasureValue]=?,[CurrentMarketRiskMeasureValue]=?,[LowerMarketRiskMeasureValue]=?,[HigherMarketRiskMeasureValue]=?,[VARValue]=?,[VARCalculationMethodCodeType]=?,[RiskMeasureDescription]=? WHERE AIFRecordNumber =? AND AIFcode=?;"

                Else

                    ' Twelve placeholders: the fund code followed by the same eleven values, in
                    ' the order added below.
                    Command_Text = "INSERT INTO AIFMarketRiskMeasures (AIFcode,RiskMeasureType,RiskMeasureValue,LessFiveYearsRiskMeasureValue,FifthteenYearsRiskMeasureValue,MoreFifthteenYearsRiskMeasureValue,CurrentMarketRiskMeasureValue,LowerMarketRiskMeasureValue,HigherMarketRiskMeasureValue,VARValue,VARCalculationMethodCodeType,RiskMeasureDescription) values (?,?,?,?,?,?,?,?,?,?,?,?)"

                End If

                Command = New OleDbCommand(Command_Text, objConn)
                ' OLE DB binds the ? markers by position, so the Add order must match the column
                ' order: the insert takes the fund code first, the update takes the record number
                ' and fund code last.
                If NewRecord = True Then
                    Command.Parameters.AddWithValue("?", If(FundCode, ""))
                End If
                ' These eleven are added identically for both statements, so a new column must go
                ' at the same position in both SQL strings.
                Command.Parameters.AddWithValue("?", LRiskMeasureType)
                Command.Parameters.AddWithValue("?", LRiskMeasureValue)
                Command.Parameters.AddWithValue("?", LLessFiveYears)
                Command.Parameters.AddWithValue("?", LFifthteenYears)
                Command.Parameters.AddWithValue("?", LMoreFifthteenYears)
                Command.Parameters.AddWithValue("?", LCurrentMarket)
                Command.Parameters.AddWithValue("?", LLowerMarket)
                Command.Parameters.AddWithValue("?", LHigherMarket)
                Command.Parameters.AddWithValue("?", LVARValue)
                Command.Parameters.AddWithValue("?", LVARMethod)
                Command.Parameters.AddWithValue("?", LDescription)
                If NewRecord = False Then
                    Command.Parameters.AddWithValue("?", RecordID)
                    Command.Parameters.AddWithValue("?", If(FundCode, ""))
                End If
                Command.ExecuteNonQuery()

                ' DialogResult is set before Close, so the caller sees OK.
                Me.DialogResult = Windows.Forms.DialogResult.OK

                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)

                Me.Close()

            Catch ex As Exception
                ' A failed write leaves the dialog open with the entered values for another try.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try


        Catch ex As Exception
            ' Reports anything unexpected thrown during validation, without the database title;
            ' the dialog stays open.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
