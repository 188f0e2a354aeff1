' Saves a fund's monthly rate, subscription and redemption figures, its identifier codes and its
' master feeder status to its AIFs row, and manages grids of assumptions, prime brokers, master
' and share class records. Each save builds one UPDATE keyed on the fund code. Each grid's edit
' cell opens a modal dialog and its delete cell runs a DELETE, after which the grid's Reload
' routine rebuilds it. The handlers share the FundCode field, the objConn connection and
' ReportingPeriodType. Both saves refresh FundCode from txtCode, the new-record buttons fill it
' only when empty, and the grid handlers use it unchanged, while the assumption code reads txtCode
' directly.
#Region "Imports"
Imports System.Data.OleDb
Imports System.Globalization
#End Region

Partial Public Class frmFund
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns a number typed as text into a SQL literal that uses a dot decimal mark whatever the
    ''' machine culture: it parses with the invariant culture and writes back with the round-trip
    ''' "R" format. NumberStyles.Float allows surrounding whitespace, a leading sign, a decimal
    ''' point and an exponent, but no thousands separators. For example "2.50" gives "2.5", "-1"
    ''' stays "-1" and "1e3" gives "1000". An empty or non-numeric string throws FormatException,
    ''' which the caller's database Try reports.
    ''' </summary>
    Private Shared Function SqlNumber(value As String) As String
        Return Double.Parse(value, NumberStyles.Float, CultureInfo.InvariantCulture).ToString("R", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Saves the monthly figures and total open positions in one UPDATE. All sixty monthly columns
    ''' are written on every save. Months outside the quarters covered by ReportingPeriodType, and
    ''' months whose box is empty, go to the database as -1, so a save overwrites any earlier value
    ''' in those months. The statement also sets AIFSectionI4 to 1.
    ''' </summary>
    Private Sub Button20_Click(sender As System.Object, e As System.EventArgs) Handles Button20.Click
        ' UPDATE BUTTON
        Try

            ' Rates stay as text until SqlNumber formats them; "-1" is the value saved for a month
            ' that is not read or is left empty.
            Dim GrossRateJanuary As String = "-1"
            Dim GrossRateFebruary As String = "-1"
            Dim GrossRateMarch As String = "-1"
            Dim GrossRateApril As String = "-1"
            Dim GrossRateMay As String = "-1"
            Dim GrossRateJune As String = "-1"
            Dim GrossRateJuly As String = "-1"
            Dim GrossRateAugust As String = "-1"
            Dim GrossRateSeptember As String = "-1"
            Dim GrossRateOctober As String = "-1"
            Dim GrossRateNovember As String = "-1"
            Dim GrossRateDecember As String = "-1"

            Dim NetRateJanuary As String = "-1"
            Dim NetRateFebruary As String = "-1"
            Dim NetRateMarch As String = "-1"
            Dim NetRateApril As String = "-1"
            Dim NetRateMay As String = "-1"
            Dim NetRateJune As String = "-1"
            Dim NetRateJuly As String = "-1"
            Dim NetRateAugust As String = "-1"
            Dim NetRateSeptember As String = "-1"
            Dim NetRateOctober As String = "-1"
            Dim NetRateNovember As String = "-1"
            Dim NetRateDecember As String = "-1"

            Dim NAVRateJanuary As String = "-1"
            Dim NAVRateFebruary As String = "-1"
            Dim NAVRateMarch As String = "-1"
            Dim NAVRateApril As String = "-1"
            Dim NAVRateMay As String = "-1"
            Dim NAVRateJune As String = "-1"
            Dim NAVRateJuly As String = "-1"
            Dim NAVRateAugust As String = "-1"
            Dim NAVRateSeptember As String = "-1"
            Dim NAVRateOctober As String = "-1"
            Dim NAVRateNovember As String = "-1"
            Dim NAVRateDecember As String = "-1"

            ' Subscription and redemption figures are held as whole numbers in Double variables,
            ' with -1 meaning no value.
            Dim SUBJanuary As Double = -1
            Dim SUBFebruary As Double = -1
            Dim SUBMarch As Double = -1
            Dim SUBApril As Double = -1
            Dim SUBMay As Double = -1
            Dim SUBJune As Double = -1
            Dim SUBJuly As Double = -1
            Dim SUBAugust As Double = -1
            Dim SUBSeptember As Double = -1
            Dim SUBOctober As Double = -1
            Dim SUBNovember As Double = -1
            Dim SUBDecember As Double = -1

            Dim REDJanuary As Double = -1
            Dim REDFebruary As Double = -1
            Dim REDMarch As Double = -1
            Dim REDApril As Double = -1
            Dim REDMay As Double = -1
            Dim REDJune As Double = -1
            Dim REDJuly As Double = -1
            Dim REDAugust As Double = -1
            Dim REDSeptember As Double = -1
            Dim REDOctober As Double = -1
            Dim REDNovember As Double = -1
            Dim REDDecember As Double = -1

            ' Each of the four blocks reads one quarter's boxes. A quarter is read when
            ' ReportingPeriodType names it, or names a span that contains it: H1 covers Q1–Q2, H2
            ' covers Q3–Q4, Y1 covers all four, X1 covers Q1–Q3 and X2 covers Q2–Q4. With "H2",
            ' for example, only July to December are read and January to June are saved as -1. An
            ' unrecognised value reads nothing and saves every month as -1.
            If ReportingPeriodType = "Q1" Or ReportingPeriodType = "H1" Or ReportingPeriodType = "Y1" Or ReportingPeriodType = "X1" Then
                ' Commas become dots, so "2,5" and "2.5" both reach SqlNumber as "2.5". The length
                ' test is on the untrimmed text, so a box holding only spaces passes it, trims to
                ' an empty string and makes SqlNumber throw, which stops the whole save.
                If TextBox94.Text.Length > 0 Then GrossRateJanuary = TextBox94.Text.Trim.Replace(",", ".")
                If TextBox93.Text.Length > 0 Then GrossRateFebruary = TextBox93.Text.Trim.Replace(",", ".")
                If TextBox92.Text.Length > 0 Then GrossRateMarch = TextBox92.Text.Trim.Replace(",", ".")

                If TextBox106.Text.Length > 0 Then NetRateJanuary = TextBox106.Text.Trim.Replace(",", ".")
                If TextBox105.Text.Length > 0 Then NetRateFebruary = TextBox105.Text.Trim.Replace(",", ".")
                If TextBox104.Text.Length > 0 Then NetRateMarch = TextBox104.Text.Trim.Replace(",", ".")

                If TextBox118.Text.Length > 0 Then NAVRateJanuary = TextBox118.Text.Trim.Replace(",", ".")
                If TextBox117.Text.Length > 0 Then NAVRateFebruary = TextBox117.Text.Trim.Replace(",", ".")
                If TextBox116.Text.Length > 0 Then NAVRateMarch = TextBox116.Text.Trim.Replace(",", ".")

                ' No comma replacement is done here, so CDbl parses in the current culture. CLng
                ' rounds to the nearest whole number and sends halves to the even neighbour: in a
                ' dot culture "12.5" gives 12 and "13.5" gives 14. The \ 1 integer division leaves
                ' that Long unchanged. Text that is not a number throws here, before any SQL is
                ' built, and the outer Try shows the message with nothing saved.
                If TextBox130.Text.Length > 0 Then SUBJanuary = CLng(CDbl(TextBox130.Text.Trim)) \ 1
                If TextBox129.Text.Length > 0 Then SUBFebruary = CLng(CDbl(TextBox129.Text.Trim)) \ 1
                If TextBox128.Text.Length > 0 Then SUBMarch = CLng(CDbl(TextBox128.Text.Trim)) \ 1

                If TextBox142.Text.Length > 0 Then REDJanuary = CLng(CDbl(TextBox142.Text.Trim)) \ 1
                If TextBox141.Text.Length > 0 Then REDFebruary = CLng(CDbl(TextBox141.Text.Trim)) \ 1
                If TextBox140.Text.Length > 0 Then REDMarch = CLng(CDbl(TextBox140.Text.Trim)) \ 1
            End If

            If ReportingPeriodType = "Q2" Or ReportingPeriodType = "H1" Or ReportingPeriodType = "Y1" Or ReportingPeriodType = "X1" Or ReportingPeriodType = "X2" Then
                If TextBox91.Text.Length > 0 Then GrossRateApril = TextBox91.Text.Trim.Replace(",", ".")
                If TextBox90.Text.Length > 0 Then GrossRateMay = TextBox90.Text.Trim.Replace(",", ".")
                If TextBox89.Text.Length > 0 Then GrossRateJune = TextBox89.Text.Trim.Replace(",", ".")

                If TextBox103.Text.Length > 0 Then NetRateApril = TextBox103.Text.Trim.Replace(",", ".")
                If TextBox102.Text.Length > 0 Then NetRateMay = TextBox102.Text.Trim.Replace(",", ".")
                If TextBox101.Text.Length > 0 Then NetRateJune = TextBox101.Text.Trim.Replace(",", ".")

                If TextBox115.Text.Length > 0 Then NAVRateApril = TextBox115.Text.Trim.Replace(",", ".")
                If TextBox114.Text.Length > 0 Then NAVRateMay = TextBox114.Text.Trim.Replace(",", ".")
                If TextBox113.Text.Length > 0 Then NAVRateJune = TextBox113.Text.Trim.Replace(",", ".")

                If TextBox127.Text.Length > 0 Then SUBApril = CLng(CDbl(TextBox127.Text.Trim)) \ 1
                If TextBox126.Text.Length > 0 Then SUBMay = CLng(CDbl(TextBox126.Text.Trim)) \ 1
                If TextBox125.Text.Length > 0 Then SUBJune = CLng(CDbl(TextBox125.Text.Trim)) \ 1

                If TextBox139.Text.Length > 0 Then REDApril = CLng(CDbl(TextBox139.Text.Trim)) \ 1
                If TextBox138.Text.Length > 0 Then REDMay = CLng(CDbl(TextBox138.Text.Trim)) \ 1
                If TextBox137.Text.Length > 0 Then REDJune = CLng(CDbl(TextBox137.Text.Trim)) \ 1
            End If

            If ReportingPeriodType = "Q3" Or ReportingPeriodType = "H2" Or ReportingPeriodType = "Y1" Or ReportingPeriodType = "X1" Or ReportingPeriodType = "X2" Then
                If TextBox88.Text.Length > 0 Then GrossRateJuly = TextBox88.Text.Trim.Replace(",", ".")
                If TextBox87.Text.Length > 0 Then GrossRateAugust = TextBox87.Text.Trim.Replace(",", ".")
                If TextBox86.Text.Length > 0 Then GrossRateSeptember = TextBox86.Text.Trim.Replace(",", ".")

                If TextBox100.Text.Length > 0 Then NetRateJuly = TextBox100.Text.Trim.Replace(",", ".")
                If TextBox99.Text.Length > 0 Then NetRateAugust = TextBox99.Text.Trim.Replace(",", ".")
                If TextBox98.Text.Length > 0 Then NetRateSeptember = TextBox98.Text.Trim.Replace(",", ".")

                If TextBox112.Text.Length > 0 Then NAVRateJuly = TextBox112.Text.Trim.Replace(",", ".")
                If TextBox111.Text.Length > 0 Then NAVRateAugust = TextBox111.Text.Trim.Replace(",", ".")
                If TextBox110.Text.Length > 0 Then NAVRateSeptember = TextBox110.Text.Trim.Replace(",", ".")

                If TextBox124.Text.Length > 0 Then SUBJuly = CLng(CDbl(TextBox124.Text.Trim)) \ 1
                If TextBox123.Text.Length > 0 Then SUBAugust = CLng(CDbl(TextBox123.Text.Trim)) \ 1
                If TextBox122.Text.Length > 0 Then SUBSeptember = CLng(CDbl(TextBox122.Text.Trim)) \ 1

                If TextBox136.Text.Length > 0 Then REDJuly = CLng(CDbl(TextBox136.Text.Trim)) \ 1
                If TextBox135.Text.Length > 0 Then REDAugust = CLng(CDbl(TextBox135.Text.Trim)) \ 1
                If TextBox134.Text.Length > 0 Then REDSeptember = CLng(CDbl(TextBox134.Text.Trim)) \ 1
            End If

            ' X1 is not in this list, so an X1 save writes October to December as -1.
            If ReportingPeriodType = "Q4" Or ReportingPeriodType = "H2" Or ReportingPeriodType = "Y1" Or ReportingPeriodType = "X2" Then
                If TextBox85.Text.Length > 0 Then GrossRateOctober = TextBox85.Text.Trim.Replace(",", ".")
                If TextBox84.Text.Length > 0 Then GrossRateNovember = TextBox84.Text.Trim.Replace(",", ".")
                If TextBox83.Text.Length > 0 Then GrossRateDecember = TextBox83.Text.Trim.Replace(",", ".")

                If TextBox97.Text.Length > 0 Then NetRateOctober = TextBox97.Text.Trim.Replace(",", ".")
                If TextBox96.Text.Length > 0 Then NetRateNovember = TextBox96.Text.Trim.Replace(",", ".")
                If TextBox95.Text.Length > 0 Then NetRateDecember = TextBox95.Text.Trim.Replace(",", ".")

                If TextBox109.Text.Length > 0 Then NAVRateOctober = TextBox109.Text.Trim.Replace(",", ".")
                If TextBox108.Text.Length > 0 Then NAVRateNovember = TextBox108.Text.Trim.Replace(",", ".")
                If TextBox107.Text.Length > 0 Then NAVRateDecember = TextBox107.Text.Trim.Replace(",", ".")

                If TextBox121.Text.Length > 0 Then SUBOctober = CLng(CDbl(TextBox121.Text.Trim)) \ 1
                If TextBox120.Text.Length > 0 Then SUBNovember = CLng(CDbl(TextBox120.Text.Trim)) \ 1
                If TextBox119.Text.Length > 0 Then SUBDecember = CLng(CDbl(TextBox119.Text.Trim)) \ 1

                If TextBox133.Text.Length > 0 Then REDOctober = CLng(CDbl(TextBox133.Text.Trim)) \ 1
                If TextBox132.Text.Length > 0 Then REDNovember = CLng(CDbl(TextBox132.Text.Trim)) \ 1
                If TextBox131.Text.Length > 0 Then REDDecember = CLng(CDbl(TextBox131.Text.Trim)) \ 1
            End If

            ' FundCode is refreshed from the code box so that the WHERE clause targets the fund
            ' now shown; the grid handlers later use this stored value.
            FundCode = txtCode.Text.Trim

            ' An empty box saves -1. Numeric text is rounded to a whole number in the same way as
            ' the monthly figures. Anything else stops the save with a message before any database
            ' call. IsNumeric follows the current culture, like the CDbl after it.
            Dim TotalOpenPositions As Double
            If TextBox82.Text.Trim.Length = 0 Then
                TotalOpenPositions = CLng(-1)
            Else
                If IsNumeric(TextBox82.Text.Trim) = True Then
                    TotalOpenPositions = CLng(CDbl(TextBox82.Text.Trim)) \ 1
                Else
                    MsgBox("You have to specify the Total Open Positions.", vbCritical)
                    Exit Sub
                End If
            End If

            ' This inner Try gives failures in building and running the SQL, including SqlNumber
            ' parse errors, their own titled message. Conversion errors in the input above fall to
            ' the outer Try.
            Try
                ' Only the fund code is a parameter; every other value is concatenated. The rate
                ' literals come from SqlNumber, and the Double figures hold whole numbers, so
                ' their default string form such as "1500" has no decimal mark. If no row has this
                ' AIFcode, nothing is updated and the success message still appears.
                Dim strSQL As String = "UPDATE AIFs SET [TotalOpenPositions]=" & TotalOpenPositions & ",[GrossRateJanuary]=" & SqlNumber(GrossRateJanuary) & ",[GrossRateFebruary]=" & SqlNumber(GrossRateFebruary) & ",[GrossRateMarch]=" & SqlNumber(GrossRateMarch) & ",[GrossRateApril]=" & SqlNumber(GrossRateApril) & ",[GrossRateMay]=" & SqlNumber(GrossRateMay) & ",[GrossRateJune]=" & SqlNumber(GrossRateJune) & ",[GrossRateJuly]=" & SqlNumber(GrossRateJuly) & ",[GrossRateAugust]=" & SqlNumber(GrossRateAugust) & ",[GrossRateSeptember]=" & SqlNumber(GrossRateSeptember) & ",[GrossRateOctober]=" & SqlNumber(GrossRateOctober) & ",[GrossRateNovember]=" & SqlNumber(GrossRateNovember) & ",[GrossRateDecember]=" & SqlNumber(GrossRateDecember) & ",[NetRateJanuary]=" & SqlNumber(NetRateJanuary) & ",[NetRateFebruary]=" & SqlNumber(NetRateFebruary) & ",[NetRateMarch]=" & SqlNumber(NetRateMarch) & ",[NetRateApril]=" & SqlNumber(NetRateApril) & ",[NetRateMay]=" & SqlNumber(NetRateMay) & ",[NetRateJune]=" & SqlNumber(NetRateJune) & ",[NetRateJuly]=" & SqlNumber(NetRateJuly) & ",[NetRateAugust]=" & SqlNumber(NetRateAugust) & ",[NetRateSeptember]=" & SqlNumber(NetRateSeptember) & ",[NetRateOctober]=" & SqlNumber(NetRateOctober) & ",[NetRateNovember]=" & SqlNumber(NetRateNovember) & ",[NetRateDecember]=" & SqlNumber(NetRateDecember) & ",[NAVRateJanuary]=" & SqlNumber(NAVRateJanuary) & ",[NAVRateFebruary]=" & SqlNumber(NAVRateFebruary) & ",[NAVRateMarch]=" & SqlNumber(NAVRateMarch) & ",[NAVRateApril]=" & SqlNumber(NAVRateApril) & ",[NAVRateMay]=" & SqlNumber(NAVRateMay) & ",[NAVRateJune]=" & SqlNumber(NAVRateJune) & ",[NAVRateJuly]=" & SqlNumber(NAVRateJuly) & ",[NAVRateAugust]=" & SqlNumber(NAVRateAugust) & ",[NAVRateSeptember]=" & SqlNumber(NAVRateSeptember) & ",[NAVRateOctober]=" & SqlNumber(NAVRateOctober) & ",[NAVRateNovember]=" & SqlNumber(NAVRateNovember) & ",[NAVRateDecember]=" & SqlNumber(NAVRateDecember) & ",[SUBJanuary]=" & SUBJanuary & ",[SUBFebruary]=" & SUBFebruary & ",[SUBMarch]=" & SUBMarch & ",[SUBApril]=" & SUBApril & ",[SUBMay]=" & SUBMay & ",[SUBJune]=" & SUBJune & ",[SUBJuly]=" & SUBJuly & ",[SUBAugust]=" & SUBAugust & ",[SUBSeptember]=" & SUBSeptember & ",[SUBOctober]=" & SUBOctober & ",[SUBNovember]=" & SUBNovember & ",[SUBDecember]=" & SUBDecember & ",[REDJanuary]=" & REDJanuary & ",[REDFebruary]=" & REDFebruary & ",[REDMarch]=" & REDMarch & ",[REDApril]=" & REDApril & ",[REDMay]=" & REDMay & ",[REDJune]=" & REDJune & ",[REDJuly]=" & REDJuly & ",[REDAugust]=" & REDAugust & ",[REDSeptember]=" & REDSeptember & ",[REDOctober]=" & REDOctober & ",[REDNovember]=" & REDNovember & ",[REDDecember]=" & REDDecember & ",[AIFSectionI4]=1 WHERE AIFcode=?;"
                Dim objCMD As New System.Data.OleDb.OleDbCommand(strSQL, objConn)
                ' OleDb binds ? placeholders by position, so this single parameter fills the
                ' AIFcode=? at the end of the statement.
                objCMD.Parameters.AddWithValue("?", FundCode)
                objCMD.ExecuteNonQuery()
                MsgBox("Database succesfully updated.", vbInformation)
            Catch ex As Exception
                MsgBox(ex.Message(), vbCritical, "Error updating database.")
            End Try
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub


    ''' <summary>
    ''' Opens the assumptions dialog with True as its first argument, where the grid's edit path
    ''' passes False, and with the code from the box. The grid is rebuilt only when the dialog
    ''' returns OK.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        'Add Assumptions
        Try
            Dim fForm As New frmAssumptionsAIF(True, txtCode.Text.Trim)
            If fForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'Reload Assumptions
                ReloadAssumptions()
            End If
            fForm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds GridAssumptions from the AIFAssumptions rows for the code in txtCode, ordered by
    ''' question number. The grid is cleared before the query, so if the query fails the grid stays
    ''' empty and the error is shown. Each row gets the question number, the trimmed description and
    ''' the texts EDIT and DELETE, which the mouse handler acts on by column indexes 2 and 3.
    ''' </summary>
    Private Sub ReloadAssumptions()
        'Reload Asssumptions
        Try
            GridAssumptions.Rows.Clear()
            Dim dta As New DataTable
            Dim dtc As New OleDbCommand("SELECT * FROM AIFAssumptions WHERE AIFcode=? ORDER BY QuestionNumber", objConn)
            dtc.Parameters.AddWithValue("?", txtCode.Text.Trim)
            dtc.CommandType = CommandType.Text
            Dim dta_LPs As OleDbDataAdapter = New OleDbDataAdapter(dtc)
            ' AddWithKey also loads the table's key information into the DataTable schema; the
            ' loop below reads the rows only by column name.
            dta_LPs.MissingSchemaAction = MissingSchemaAction.AddWithKey
            dta_LPs.Fill(dta)
            dtc = Nothing
            If dta.Rows.Count > 0 Then
                For Each dta_r As DataRow In dta.Rows
                    Dim nxt As Integer = 0
                    ' Inserting at the current row count appends, so the grid keeps the query's
                    ' question-number order.
                    nxt = GridAssumptions.RowCount()
                    GridAssumptions.Rows.Insert(nxt)
                    ' The edit dialog is later filled from these cell values rather than from the
                    ' database, so it sees the trimmed description.
                    GridAssumptions.Rows(nxt).Cells("AssQuestion").Value = dta_r.Item("QuestionNumber")
                    GridAssumptions.Rows(nxt).Cells("AssDescription").Value = dta_r.Item("AssumptionDescription").ToString.Trim
                    GridAssumptions.Rows(nxt).Cells("AssEdit").Value = "EDIT"
                    GridAssumptions.Rows(nxt).Cells("AssDelete").Value = "DELETE"
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GridAssumptions_CellMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridAssumptions.CellMouseDown
        'Check for Edit or Delete
        Try
            ' Clicks on the header row (index -1) and with any button other than the left one do
            ' nothing. Column 2 holds the EDIT text and column 3 the DELETE text set by
            ' ReloadAssumptions; clicks in other columns fall through the Select.
            If e.RowIndex < 0 Then Exit Sub
            If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
            Select Case e.ColumnIndex
                Case 2
                    'Edit
                    Dim fForm As New frmAssumptionsAIF(False, txtCode.Text.Trim)
                    ' The dialog opens with False as its first argument and is prefilled with the
                    ' row's question number and description before it is shown.
                    fForm.TextBox1.Text = GridAssumptions.Rows(e.RowIndex).Cells("AssQuestion").Value
                    fForm.TextBox2.Text = GridAssumptions.Rows(e.RowIndex).Cells("AssDescription").Value
                    If fForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ReloadAssumptions()
                    End If
                    fForm.Dispose()
                Case 3
                    'Delete
                    If MsgBox("Are you sure you want to delete the selected record?", vbQuestion + vbOKCancel) = MsgBoxResult.Ok Then
                        Try
                            Dim strSQL As String, QuestionNumber As Integer
                            ' The question number is converted to Integer before it is
                            ' concatenated, so only a number reaches the SQL. An empty or
                            ' non-numeric cell throws here and the inner Catch reports it. Rows
                            ' are matched on the code in txtCode plus this number.
                            QuestionNumber = CType(GridAssumptions.Rows(e.RowIndex).Cells("AssQuestion").Value, Integer)
                            strSQL = "DELETE * FROM AIFAssumptions WHERE AIFCode=? AND QuestionNumber=" & QuestionNumber & ";"
                            Dim objCMD1 As New System.Data.OleDb.OleDbCommand(strSQL, objConn)
                            objCMD1.Parameters.AddWithValue("?", txtCode.Text.Trim)
                            objCMD1.ExecuteNonQuery()
                        Catch ex As Exception
                            MsgBox(ex.Message(), vbCritical, "Error deleting record in database.")
                        End Try

                        ' BeginInvoke makes the grid clear and refill after this mouse event has
                        ' returned, not inside it. The reload also runs after a failed delete, so
                        ' the grid is rebuilt from the database either way.
                        BeginInvoke(New MethodInvoker(AddressOf ReloadAssumptions))
                    Else
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the identifier codes, the master feeder status and the share class flag, and sets
    ''' AIFSectionD to 1. All checks run before the database is touched; the first one that fails
    ''' shows its message and exits.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As System.EventArgs) Handles Button7.Click
        ' UPDATE BUTTON
        Try
            Dim LEI As String = txtLEI.Text.Trim
            Dim ISIN As String = txtISIN.Text.Trim
            Dim CUSIP As String = TextBox3.Text.Trim
            Dim SEDOL As String = TextBox2.Text.Trim
            Dim Ticker As String = TextBox5.Text.Trim
            Dim RIC As String = TextBox4.Text.Trim
            Dim ECB As String = TextBox7.Text.Trim
            Dim OldNCA As String = TextBox6.Text.Trim
            Dim OldCtry As String = TextBox47.Text.Trim
            ' In a single-line If, both statements after Then are conditional. With no former
            ' country code, the former NCA code is cleared in the variable and in its box, so it
            ' is never saved without a country.
            If OldCtry.Length() = 0 Then OldNCA = "" : TextBox6.Text = ""
            ' A former country code given without the code from TextBox6 is refused.
            If OldCtry.Length() > 0 AndAlso OldNCA.Length() = 0 Then
                MsgBox("You have to specify the Former country code.", vbCritical)
                Exit Sub
            End If
            ' Each code is optional. When one is given, its trimmed text must have exactly the
            ' stated length (LEI 20, ISIN 12, CUSIP 9, SEDOL 7, ECB 20). Only the length is
            ' checked, and Ticker and RIC get no check.
            If LEI.Length > 0 AndAlso LEI.Length <> 20 Then
                MsgBox("The LEI code is not valid. It should be 20 characters.", vbCritical)
                Exit Sub
            End If
            If ISIN.Length > 0 AndAlso ISIN.Length <> 12 Then
                MsgBox("The ISIN code is not valid. It should be 12 characters.", vbCritical)
                Exit Sub
            End If
            If CUSIP.Length > 0 AndAlso CUSIP.Length <> 9 Then
                MsgBox("The CUSIP code is not valid. It should be 9 characters.", vbCritical)
                Exit Sub
            End If
            If SEDOL.Length > 0 AndAlso SEDOL.Length <> 7 Then
                MsgBox("The SEDOL code is not valid. It should be 7 characters.", vbCritical)
                Exit Sub
            End If
            If ECB.Length > 0 AndAlso ECB.Length <> 20 Then
                MsgBox("The ECB code is not valid. It should be 20 characters.", vbCritical)
                Exit Sub
            End If
            ' The flag is 1 when RadioButton2 is checked and 0 otherwise; as an Integer it is
            ' concatenated straight into the SQL.
            Dim ShareClassFlag As Integer = 0
            If RadioButton2.Checked = True Then
                ShareClassFlag = 1
            Else
                ShareClassFlag = 0
            End If

            ' Fewer than four non-space characters cannot match any accepted value, since the
            ' shortest, NONE, has four, so such text is refused at once.
            If ComboBox7.Text.Trim.Length < 4 Then
                MsgBox("You have to specify the Master Feeder Status.", vbCritical)
                Exit Sub
            End If
            Dim MasterFeeder As String = ComboBox7.Text
            ' The combo text is cut back to its first word when its first space comes after
            ' position 3. For "FEEDER xyz", InStr returns 7, so Substring(0, 6) gives "FEEDER".
            ' Text with no space gives InStr 0 and is kept whole. The result must then be exactly
            ' MASTER, FEEDER or NONE.
            Dim spc As Integer = InStr(MasterFeeder, " ")
            If spc > 3 Then
                MasterFeeder = MasterFeeder.Substring(0, spc - 1)
            End If
            If MasterFeeder <> "MASTER" AndAlso MasterFeeder <> "FEEDER" AndAlso MasterFeeder <> "NONE" Then
                MsgBox("You have to select the Master Feeder Status.", vbCritical)
                Exit Sub
            End If

            ' The ? placeholders are bound by position, so the AddWithValue calls below must stay
            ' in the same order as the columns here, with the fund code last for AIFcode.
            Dim strSQL As String = "UPDATE AIFs SET [MasterAIFStatus]=?,[AIFIdentifierLEI]=?,[AIFIdentifierISIN]=?,[AIFIdentifierCUSIP]=?,[AIFIdentifierSEDOL]=?,[AIFIdentifierTicker]=?,[AIFIdentifierRIC]=?,[AIFIdentifierECB]=?,[OldAIFIdentifierNCACode]=?,[OldAIFIdentifierNCACountryCode]=?,[ShareClassFlag]=" & ShareClassFlag & ",[AIFSectionD]=1 WHERE AIFcode=?;"
            Dim objCMD As New System.Data.OleDb.OleDbCommand(strSQL, objConn)
            objCMD.Parameters.AddWithValue("?", MasterFeeder)
            objCMD.Parameters.AddWithValue("?", LEI)
            objCMD.Parameters.AddWithValue("?", ISIN)
            objCMD.Parameters.AddWithValue("?", CUSIP)
            objCMD.Parameters.AddWithValue("?", SEDOL)
            objCMD.Parameters.AddWithValue("?", Ticker)
            objCMD.Parameters.AddWithValue("?", RIC)
            objCMD.Parameters.AddWithValue("?", ECB)
            objCMD.Parameters.AddWithValue("?", OldNCA)
            objCMD.Parameters.AddWithValue("?", OldCtry)
            ' FundCode is re-read from txtCode here, as in the monthly save.
            FundCode = txtCode.Text.Trim
            objCMD.Parameters.AddWithValue("?", FundCode)
            objCMD.ExecuteNonQuery()

            MsgBox("Database succesfully updated.", vbInformation)
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    ''' <summary>
    ''' Opens the share class dialog with True and record number 0, and reloads the grid on OK.
    ''' FundCode is taken from the code box only while it is still empty, so a code stored earlier
    ''' wins over a changed box.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        ' NEW CLASS
        Try
            If FundCode.Length = 0 Then FundCode = txtCode.Text.Trim
            Dim fForm As New frmShareClass(True, 0, FundCode)
            If fForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ReloadClasses()
            End If
            fForm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This is the same pattern as the share class button, for master records and
    ''' ReloadMasterFeeder.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' NEW MASTER
        Try
            If FundCode.Length = 0 Then FundCode = txtCode.Text.Trim
            Dim fForm As New frmMaster(True, 0, FundCode)
            If fForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ReloadMasterFeeder()
            End If
            fForm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This is the same pattern again, for prime brokers and ReloadBrokers.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' NEW PRIME BROKER
        Try
            If FundCode.Length = 0 Then FundCode = txtCode.Text.Trim
            Dim fForm As New frmBrokers(True, 0, FundCode)
            If fForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ReloadBrokers()
            End If
            fForm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Column 4 edits and column 5 deletes a prime broker row. Edit passes False and the row's BrID
    ''' record number, and prefills the name, BIC and LEI from the grid cells. Delete matches on the
    ''' record number and FundCode, both as parameters. After a delete, whether it succeeded or not,
    ''' ReloadBrokers is put off with BeginInvoke until this mouse event has returned.
    ''' </summary>
    Private Sub GridPrimeBrokers_CellMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridPrimeBrokers.CellMouseDown
        Try
            If e.RowIndex >= 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Select Case e.ColumnIndex
                        Case 4
                            ' The BrID value is converted implicitly to Integer; a non-numeric
                            ' cell throws, and the outer Catch shows the message without opening
                            ' any dialog.
                            Dim RecordNumber As Integer = GridPrimeBrokers.Rows(e.RowIndex).Cells("BrID").Value
                            ' FundCode is used as stored, not re-read from txtCode, so rows are
                            ' edited and deleted under the last code that a save or new-record
                            ' button set.
                            Dim fForm As New frmBrokers(False, RecordNumber, FundCode)
                            fForm.txtName.Text = GridPrimeBrokers.Rows(e.RowIndex).Cells("BrName").Value
                            fForm.txtBIC.Text = GridPrimeBrokers.Rows(e.RowIndex).Cells("BrBIC").Value
                            fForm.txtLEI.Text = GridPrimeBrokers.Rows(e.RowIndex).Cells("BrLEI").Value
                            If fForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ReloadBrokers()
                            End If
                            fForm.Dispose()
                        Case 5
                            If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                Try
                                    Dim DeleteCommand As New OleDbCommand("DELETE * FROM AIFPrimeBrokers WHERE PrimeBrokersRecordNumber=? AND AIFcode=?;", objConn)
                                    DeleteCommand.Parameters.AddWithValue("?", CInt(GridPrimeBrokers.Rows(e.RowIndex).Cells("BrID").Value))
                                    DeleteCommand.Parameters.AddWithValue("?", FundCode)
                                    DeleteCommand.ExecuteNonQuery()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                                End Try
                                BeginInvoke(New MethodInvoker(AddressOf ReloadBrokers))
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same edit and delete scheme as the prime broker grid on columns 4 and 5, keyed on
    ''' MstId and FundCode, with ReloadMasterFeeder put off until after the event when a delete is
    ''' confirmed.
    ''' </summary>
    Private Sub GridMaster_CellMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridMaster.CellMouseDown
        Try
            If e.RowIndex >= 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Select Case e.ColumnIndex
                        Case 4
                            ' frmMaster loads its own row from the record number.
                            Dim fForm As New frmMaster(False, CInt(GridMaster.Rows(e.RowIndex).Cells("MstId").Value), FundCode)
                            If fForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ReloadMasterFeeder()
                            End If
                            fForm.Dispose()
                        Case 5
                            If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                Try
                                    Dim DeleteCommand As New OleDbCommand("DELETE * FROM AIFMaster WHERE MasterRecordNumber=? AND AIFcode=?;", objConn)
                                    DeleteCommand.Parameters.AddWithValue("?", CInt(GridMaster.Rows(e.RowIndex).Cells("MstId").Value))
                                    DeleteCommand.Parameters.AddWithValue("?", FundCode)
                                    DeleteCommand.ExecuteNonQuery()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                                End Try
                                BeginInvoke(New MethodInvoker(AddressOf ReloadMasterFeeder))
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Share class rows use columns 2 and 3 for edit and delete, keyed on ClID and FundCode; as in
    ''' the other grids, ReloadClasses is put off until after the event when a delete is confirmed.
    ''' </summary>
    Private Sub GridShareClass_CellMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridShareClass.CellMouseDown
        Try
            If e.RowIndex >= 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Select Case e.ColumnIndex
                        Case 2
                            ' frmShareClass loads its own row from the record number.
                            Dim fForm As New frmShareClass(False, CInt(GridShareClass.Rows(e.RowIndex).Cells("ClID").Value), FundCode)
                            If fForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ReloadClasses()
                            End If
                            fForm.Dispose()
                        Case 3
                            If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                Try
                                    Dim DeleteCommand As New OleDbCommand("DELETE * FROM AIFShareClass WHERE ShareClassRecordNumber=? AND AIFcode=?;", objConn)
                                    DeleteCommand.Parameters.AddWithValue("?", CInt(GridShareClass.Rows(e.RowIndex).Cells("ClID").Value))
                                    DeleteCommand.Parameters.AddWithValue("?", FundCode)
                                    DeleteCommand.ExecuteNonQuery()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                                End Try
                                BeginInvoke(New MethodInvoker(AddressOf ReloadClasses))
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
