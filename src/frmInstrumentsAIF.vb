' Adds or edits one row of AIFMainInstrumentsTraded, keyed by fund code and a ranking from 1 to 5,
' through the connection objConn. The constructor stores the record ID and fund code and then sets
' NewRecord. For an existing row, the NewRecord setter locks the ranking box and calls
' LoadInstrumentsAIF, which fills the controls from the stored row. cmdOK_Click validates the
' controls and reduces combo box selections to their leading code characters. It then writes
' either a placeholder NTA_NTA_NOTA row or a full instrument row with ISIN or AII fields, and on
' success sets DialogResult to OK and closes the form.
Imports System.Math
Imports System.Linq
Imports System.Data.OleDb


Public Class frmInstrumentsAIF

    ''' <summary>
    ''' Backing field for NewRecord; it starts as True, so the form counts as a new entry until the
    ''' constructor assigns the real value.
    ''' </summary>
    Dim LNewRecord As Boolean = True
    ''' <summary>
    ''' Ranking of the row being edited; update and load queries match on it, while inserts use the
    ''' ranking typed into ComboBox2.
    ''' </summary>
    Dim RecordID As Integer
    ''' <summary>
    ''' Fund code bound as the AIFcode parameter in every query this form runs.
    ''' </summary>
    Dim FundCode As String

    Public Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(Value As Boolean)
            LNewRecord = Value
            ' For an existing entry the ranking is fixed to RecordID and locked, so the WHERE
            ' clauses that use RecordID and the ranking shown on screen always agree.
            If NewRecord = False Then
                ' Setting NewRecord to True only stores the flag, so for a new entry the ranking
                ' box stays empty and editable.
                Me.ComboBox2.Text = RecordID
                Me.ComboBox2.Enabled = False
                ' Each assignment of False reloads the row and overwrites whatever the user has
                ' typed into the controls.
                LoadInstrumentsAIF()
            End If
        End Set
    End Property


    ''' <summary>
    ''' Every failed check shows a message and exits before any SQL runs, so the form stays open for
    ''' correction; checks run in order: ranking, sub asset type, then the instrument fields unless
    ''' the type is NTA_NTA_NOTA.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim SubAssetType As String = ""
            Dim InstrumentCodeType As String = ""
            Dim ISINCode As String = ""
            Dim InstrumentName As String = ""
            Dim PositionValue As Double
            Dim PositionType As String = ""
            Dim ShortPositionHedgingRate As String
            Dim AIIExchangeCode As String = ""
            Dim AIIProductCode As String = ""
            Dim AIIDerivativeType As String = ""
            Dim AIIPutCallIdentifier As String = ""
            ' The expiry date is read for every code type and written into both the insert and the
            ' update, so non-AII rows store whatever the picker holds.
            Dim AIIExpiryDate As Date = Me.DtPicker2.Value()
            ' Default for non-AII rows; the strike price goes into the SQL as a numeric literal,
            ' so it must never be empty.
            Dim AIIStrikePrice As String = "0"
            Dim NRanking As Integer
            Dim SQLQuery As String

            ' Long positions keep this "0", which becomes the literal 0 in the SQL.
            ShortPositionHedgingRate = "0"

            If Me.ComboBox2.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Ranking (1 to 5).", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Text that CInt cannot convert, such as "abc", throws; the outer Catch at the end of
            ' the method reports it.
            If CInt(Me.ComboBox2.Text) < 1 Or CInt(Me.ComboBox2.Text) > 5 Then
                MsgBox("You have to specify the Ranking (1 to 5).", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' The sub asset type code is the first 12 characters of the selection, so
            ' "NTA_NTA_NOTA followed by a description" yields "NTA_NTA_NOTA"; shorter text is
            ' rejected.
            If Me.ComboBox1.Text.Trim.Length < 12 Then
                MsgBox("You have to specify the Sub Asset Type.", MsgBoxStyle.Critical)
                Exit Sub
            Else
                SubAssetType = ComboBox1.Text.Substring(0, 12)
            End If

            ' A NTA_NTA_NOTA row needs no instrument details, so every check below is skipped for
            ' it.
            If SubAssetType <> "NTA_NTA_NOTA" Then

                If Me.ComboBox3.Text.Trim.Length < 3 Then
                    MsgBox("You have to specify the Code Type.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                If txtName.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Name.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                If Me.ComboBox4.Text.Trim.Length < 1 Then
                    MsgBox("You have to specify the Position Type.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                If TextBox2.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Position Value.", MsgBoxStyle.Critical)
                    Exit Sub
                End If


                ' The code type is the first four characters trimmed, so an entry starting "ISIN"
                ' gives "ISIN", one starting "AII " gives "AII", and one starting "NONE" gives
                ' "NONE".
                If Me.ComboBox3.Text.Trim.Length > 3 Then
                    InstrumentCodeType = Me.ComboBox3.Text.Substring(0, 4).Trim
                Else
                    InstrumentCodeType = Me.ComboBox3.Text.Trim
                End If


                If InstrumentCodeType.ToUpper = "ISIN" Then

                    If TextBox1.Text.Trim.Length = 0 Then
                        MsgBox("You have to specify the ISIN code.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    ISINCode = TextBox1.Text.Trim

                    ' Beyond being non-empty, an ISIN is checked only for a length of exactly 12
                    ' characters.
                    If ISINCode.Length > 0 Then
                        If ISINCode.Length <> 12 Then
                            MsgBox("The ISIN code is not valid. It should be 12 characters.", MsgBoxStyle.Critical)
                            Exit Sub
                        End If
                    End If

                ElseIf InstrumentCodeType.ToUpper = "AII" Then

                    If TextBox3.Text.Trim.Length = 0 Then
                        MsgBox("You have to specify the Exchange Code.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    If Me.TextBox5.Text.Trim.Length = 0 Then
                        MsgBox("You have to specify the Product Code.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    If Me.ComboBox5.Text.Trim.Length < 1 Then
                        MsgBox("You have to specify the Derivative Type.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    If Me.ComboBox6.Text.Trim.Length < 1 Then
                        MsgBox("You have to specify the Put Call Identifier.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    ' 01/01/1900 counts as "not set"; the NTA_NTA_NOTA update writes the same date
                    ' into this column.
                    If Format(AIIExpiryDate, "MM\/dd\/yyyy") = "01/01/1900" Then
                        MsgBox("You have to specify the Expiry Date.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    If TextBox6.Text.Trim.Length = 0 Then
                        MsgBox("You have to specify the Strike Price.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    AIIExchangeCode = Me.TextBox3.Text.Trim
                    AIIProductCode = Me.TextBox5.Text.Trim
                    ' Only the first character of each selection is stored, so the descriptions
                    ' must begin with O or F and with P, C or F.
                    AIIDerivativeType = Me.ComboBox5.Text.Substring(0, 1)
                    AIIPutCallIdentifier = Me.ComboBox6.Text.Substring(0, 1)
                    If (AIIDerivativeType <> "O") And (AIIDerivativeType <> "F") Then
                        MsgBox("You have to select the Derivative Type.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    If (AIIPutCallIdentifier <> "P") And (AIIPutCallIdentifier <> "C") And (AIIPutCallIdentifier <> "F") Then
                        MsgBox("You have to select the Put Call Identifier.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    ' The strike price is placed in the SQL text, so commas become dots, e.g.
                    ' "12,5" is written as 12.5.
                    If IsNumeric(TextBox6.Text.Trim) Then
                        AIIStrikePrice = TextBox6.Text.ToString.Replace(",", ".")
                    Else
                        MsgBox("You have to specify the Strike Price.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                Else
                    ' "NONE" is accepted with no identifier fields; any other unrecognised code
                    ' type is rejected.
                    If InstrumentCodeType.ToUpper <> "NONE" Then
                        MsgBox("You have to select the Code Type.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If
            End If

            ' NRanking is used only by the two INSERT statements.
            NRanking = Me.ComboBox2.Text.Trim

            Try
                Dim QueryParams As String()

                ' The update blanks every instrument column and resets numbers to 0 and the expiry
                ' to 01/01/1900, so nothing from a previous instrument survives on the row.
                If SubAssetType = "NTA_NTA_NOTA" Then

                    If Not NewRecord Then
                        SQLQuery = "UPDATE AIFMainInstrumentsTraded SET " &
                               "[SubAssetType]='" & "NTA_NTA_NOTA',[InstrumentCodeType]='',[InstrumentName]='',[ISINInstrumentIdentification]='',[PositionValue]=0,[PositionType]='',[ShortPositionHedgingRate]=0,[AIIExchangeCode]='',[AIIProductCode]='',[AIIDerivativeType]='',[AIIPutCallIdentifier]='',[AIIExpiryDate]=#01/01/1900#,[AIIStrikePrice]=0 " &
                               "WHERE Ranking =" & RecordID & " AND AIFcode=?" & ";"
                        ' Only the fund code is a parameter here; the ranking values are
                        ' concatenated into the SQL as integers.
                        QueryParams = New String() {FundCode}
                    Else
                        SQLQuery = "INSERT INTO AIFMainInstrumentsTraded (AIFcode,SubAssetType,Ranking) " &
                           "values (?,'" & "NTA_NTA_NOTA'," & NRanking & ")"
                        QueryParams = New String() {FundCode}
                    End If

                    Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(SQLQuery, objConn)
                    For Each QueryParam As String In QueryParams
                        ' OleDb binds "?" markers by position, so the parameter order must match
                        ' the order of the markers; "" & QueryParam turns Nothing into an empty
                        ' string.
                        objCmd.Parameters.AddWithValue("?", "" & QueryParam)
                    Next
                    objCmd.ExecuteNonQuery()
                    ' DialogResult is set before Close so the caller sees OK once the form closes.
                    Me.DialogResult = DialogResult.OK
                    MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
                    Me.Close()
                Else
                    InstrumentName = txtName.Text.Trim
                    If IsNumeric(TextBox2.Text.Trim) Then
                        ' CLng rounds to a whole number with banker's rounding, e.g. "1234.6"
                        ' becomes 1235 and "2.5" becomes 2.
                        PositionValue = CLng(CDbl(TextBox2.Text.Trim)) / 1
                    Else
                        MsgBox("You have to specify the Position Value.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If


                    ' The position type is the first character of the selection and must be L or
                    ' S.
                    PositionType = Me.ComboBox4.Text.Substring(0, 1)
                    If (PositionType <> "L") And (PositionType <> "S") Then
                        MsgBox("You have to select the Position Type.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If


                    ' The hedging rate is required only for a short position; a long position
                    ' keeps the default 0.
                    If PositionType = "S" Then
                        If TextBox4.Text.Trim.Length = 0 Then
                            MsgBox("You have to specify the Short Position Hedging Rate for a Short position.", MsgBoxStyle.Critical)
                            Exit Sub
                        End If
                    End If


                    If PositionType = "S" Then
                        If IsNumeric(TextBox4.Text.Trim) Then
                            ' As with the strike price, commas become dots because the rate is
                            ' written into the SQL as a literal.
                            ShortPositionHedgingRate = Me.TextBox4.Text.Trim.Replace(",", ".")
                        Else
                            MsgBox("You have to specify the Short Position Hedging Rate for a Short position.", MsgBoxStyle.Critical)
                            Exit Sub
                        End If
                    End If

                    If Not NewRecord Then

                        ' Text columns are bound as parameters, while numbers, the expiry date and
                        ' the ranking are literals; the parameter array on the next lines lists
                        ' the ten markers in order, ending with the fund code for the WHERE
                        ' clause.
                        SQLQuery = "UPDATE AIFMainInstrumentsTraded SET " &
                               "[SubAssetType]=?,[InstrumentName]=?,[InstrumentCodeType]=?,[PositionType]=?,[PositionValue]=" & PositionValue & ",[ShortPositionHedgingRate]=" & ShortPositionHedgingRate & ",[ISINInstrumentIdentification]=?,[AIIExchangeCode]=?,[AIIProductCode]=?,[AIIDerivativeType]=?,[AIIPutCallIdentifier]=?,[AIIExpiryDate]=#" & Format(AIIExpiryDate, "MM\/dd\/yyyy") & "#,[AIIStrikePrice]=" & AIIStrikePrice & " " &
                               "WHERE Ranking =" & RecordID & " AND AIFcode=?" & ";"
                        ' Identifier fields of the unused code type are still "" here, so
                        ' switching from ISIN to AII clears the stored ISIN.
                        QueryParams = New String() {SubAssetType, InstrumentName, InstrumentCodeType, PositionType, ISINCode, AIIExchangeCode, AIIProductCode, AIIDerivativeType, AIIPutCallIdentifier, FundCode}
                    Else
                        ' The first two markers are AIFcode and SubAssetType, and the ranking
                        ' literal sits between them and the remaining eight markers; the parameter
                        ' array must keep this order.
                        SQLQuery = "INSERT INTO AIFMainInstrumentsTraded (AIFcode,SubAssetType,Ranking,InstrumentName,InstrumentCodeType,PositionType,PositionValue,ShortPositionHedgingRate,ISINInstrumentIdentification,AIIExchangeCode,AIIProductCode,AIIDerivativeType,AIIPutCallIdentifier,AIIExpiryDate,AIIStrikePrice) " &
                           "values (?,?," & NRanking & ",?,?,?," & PositionValue & "," & ShortPositionHedgingRate & ",?,?,?,?,?,#" & Format(AIIExpiryDate, "MM\/dd\/yyyy") & "#," & AIIStrikePrice & ")"
                        QueryParams = New String() {FundCode, SubAssetType, InstrumentName, InstrumentCodeType, PositionType, ISINCode, AIIExchangeCode, AIIProductCode, AIIDerivativeType, AIIPutCallIdentifier}
                    End If

                    Dim objCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(SQLQuery, objConn)
                    For Each QueryParam As String In QueryParams
                        objCmd.Parameters.AddWithValue("?", "" & QueryParam)
                    Next
                    objCmd.ExecuteNonQuery()
                    Me.DialogResult = DialogResult.OK
                    MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
                    Me.Close()
                End If

            Catch ex As Exception
                ' This Catch reports failed database writes and leaves the form open; the outer
                ' Catch covers conversion errors from the validation above.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' RecordID and FundCode must be assigned before NewRecord. Its setter reads both to lock
    ''' the ranking and load the existing row.
    ''' </summary>
    Public Sub New(NewEntry As Boolean, NewID As Integer, NewCode As String)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        RecordID = NewID
        FundCode = NewCode
        NewRecord = NewEntry
    End Sub


    ''' <summary>
    ''' Reads the row for RecordID and FundCode and copies its values into the controls; only the
    ''' first matching row is used.
    ''' </summary>
    Private Sub LoadInstrumentsAIF()
        Try
            Dim dt As DataTable
            Dim da As OleDbDataAdapter
            Dim cmd As OleDbCommand
            Dim dr As DataRow

            dt = New DataTable

            cmd = New OleDbCommand("SELECT * FROM AIFMainInstrumentsTraded WHERE Ranking =" & RecordID & " AND AIFcode =? ORDER BY Ranking", objConn)
            cmd.Parameters.AddWithValue("?", "" & FundCode)
            cmd.CommandType = CommandType.Text
            da = New OleDbDataAdapter(cmd)
            ' AddWithKey also brings the table's key information into the DataTable.
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(dt)
            cmd = Nothing

            If dt.Rows.Count > 0 Then

                For Each dr In dt.Rows

                    ' The value is trimmed through a late-bound call, so a DBNull sub asset type
                    ' throws and the Catch below shows the message.
                    Me.ComboBox1.Text = dr.Item("SubAssetType").trim

                    If dr.Item("SubAssetType") <> "NTA_NTA_NOTA" Then

                        Me.txtName.Text = dr.Item("InstrumentName").ToString.Trim
                        ' Concatenating with "" turns a DBNull column into an empty string before
                        ' it reaches the control.
                        Me.ComboBox3.Text = "" & dr.Item("InstrumentCodeType")
                        Me.ComboBox4.Text = "" & dr.Item("PositionType")
                        ' The value is shown as a grouped whole number, e.g. 1234567 appears as
                        ' 1,234,567, which cmdOK_Click reads back through IsNumeric and CDbl.
                        If Not IsDBNull(dr.Item("PositionValue")) Then Me.TextBox2.Text = Format(dr.Item("PositionValue"), "#,###,###,##0")
                        If Not IsDBNull(dr.Item("ShortPositionHedgingRate")) Then Me.TextBox4.Text = CStr(dr.Item("ShortPositionHedgingRate"))

                        ' Only the fields of the stored code type are loaded; the controls for the
                        ' other type keep their designer values.
                        If dr.Item("InstrumentCodeType").ToString.ToUpper = "ISIN" Then
                            Me.TextBox1.Text = dr.Item("ISINInstrumentIdentification").ToString.Trim

                        ElseIf dr.Item("InstrumentCodeType").ToString.ToUpper = "AII" Then
                            Me.TextBox3.Text = dr.Item("AIIExchangeCode").ToString.Trim
                            Me.TextBox5.Text = dr.Item("AIIProductCode").ToString.Trim
                            Me.ComboBox5.Text = dr.Item("AIIDerivativeType").ToString.Trim
                            Me.ComboBox6.Text = dr.Item("AIIPutCallIdentifier").ToString.Trim
                            ' The picker is changed only when a date is stored; otherwise it keeps
                            ' its current value, which cmdOK_Click then validates.
                            If Not IsDBNull(dr.Item("AIIExpiryDate")) Then Me.DtPicker2.Value = CDate(dr.Item("AIIExpiryDate"))
                            If Not IsDBNull(dr.Item("AIIStrikePrice")) Then Me.TextBox6.Text = CStr(dr.Item("AIIStrikePrice"))
                        End If
                    End If

                    ' The loop stops after the first row, so at most one row ever fills the form.
                    Exit For

                Next dr

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
