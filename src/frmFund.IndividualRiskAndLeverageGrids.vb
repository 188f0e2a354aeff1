' Handles clicks on the fund form's grids for individual asset exposures, turnovers, currency
' exposures, dominant influence, market risk, counterparty exposures and leverage, plus two
' buttons that add market-risk and leverage-structure records. Every grid handler acts only on a
' left click in a data row and chooses its action from the clicked column: one column opens the
' matching edit dialog prefilled from the row's cells, and the next asks for confirmation and then
' removes or blanks the row's database record through objConn. Edit dialogs receive False, the
' row's key and FundCode, while the add buttons pass True and 0 after filling FundCode from
' txtCode when it is still empty. After a dialog returns OK or a confirmed removal, the grid's
' Reload method is called, deferred with BeginInvoke for the record-number grids and called
' directly for the counterparty and borrowing-source grids. Exceptions inside a handler are shown
' in a message box rather than propagated.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms

Partial Public Class frmFund
    Inherits Form

    ''' <summary>
    ''' Column 5 of a clicked data row edits an asset-type exposure and column 6 deletes it; any
    ''' other column falls through the Select Case with no effect. Any exception outside the
    ''' delete's own Try, including a failed conversion of a cell value, ends in the outer catch.
    ''' </summary>
    Private Sub GridIndAssetExp_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridIndAssetExp.CellMouseDown
        Try
            ' A click on the column header arrives with RowIndex -1, so this test stops header
            ' clicks from indexing Rows.
            If e.RowIndex >= 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Select Case e.ColumnIndex
                        Case 5
                            ' The key cell is converted implicitly to Integer; a DBNull or
                            ' non-numeric value throws here, and no dialog opens.
                            Dim RecordNumber As Integer = GridIndAssetExp.Rows(e.RowIndex).Cells("IndAssetExpID").Value
                            ' False with the row's record number is what every edit path passes,
                            ' in contrast to the True and 0 passed by the add buttons; FundCode is
                            ' passed along unchanged.
                            Dim frmInd As New frmIndAssetExp(False, RecordNumber, Me.FundCode)
                            ' Each cell value is converted to text as it is assigned, so a null
                            ' cell stops the handler before the dialog appears and the outer catch
                            ' shows the error.
                            frmInd.ComboBox1.Text = GridIndAssetExp.Rows(e.RowIndex).Cells("IndAssetExpType").Value
                            frmInd.TextBox2.Text = GridIndAssetExp.Rows(e.RowIndex).Cells("IndAssetExpGross").Value
                            frmInd.TextBox1.Text = GridIndAssetExp.Rows(e.RowIndex).Cells("IndAssetExpLong").Value
                            frmInd.TextBox3.Text = GridIndAssetExp.Rows(e.RowIndex).Cells("IndAssetExpShort").Value
                            ' The grid is reloaded only when the dialog closes with OK; cancelling
                            ' leaves the rows as they are.
                            If frmInd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ReloadIndAssetTypeExposures()
                            End If
                            ' A form shown with ShowDialog is hidden, not disposed, when it
                            ' closes, so it is disposed explicitly here.
                            frmInd.Dispose()
                        Case 6
                            ' Nothing is touched unless the user answers OK; Cancel leaves both
                            ' the database and the grid unchanged.
                            If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                Try
                                    Dim Sql As String
                                    Dim RecordNumber As Integer = GridIndAssetExp.Rows(e.RowIndex).Cells("IndAssetExpID").Value
                                    ' The integer key is concatenated into the statement, e.g.
                                    ' record 42 gives "DELETE * FROM AIFAssetTypeExposures WHERE
                                    ' AIFRecordNumber=42;"; unlike the market-risk delete, no fund
                                    ' code restricts the match.
                                    Sql = "DELETE * FROM AIFAssetTypeExposures WHERE AIFRecordNumber=" & RecordNumber & ";"
                                    Dim DeleteCommand = New OleDb.OleDbCommand(Sql, objConn)
                                    ' The affected-row count is not checked, so a key that matches
                                    ' no row passes without any message.
                                    DeleteCommand.ExecuteNonQuery()
                                Catch ex As Exception
                                    ' A database error is reported under its own title and then
                                    ' swallowed, so control still reaches the reload below.
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                                End Try
                                ' BeginInvoke posts the reload to the form's message queue, so it
                                ' runs after this handler and the grid's own mouse-down processing
                                ' have returned, instead of rebuilding the grid during the event.
                                BeginInvoke(New MethodInvoker(AddressOf ReloadIndAssetTypeExposures))
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception
            ' Reached by failures outside the delete, such as cell conversions or dialog
            ' construction; the message has no title or icon.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the exposure grid with one column fewer: column 4 edits an asset-type turnover
    ''' row and column 5 deletes it.
    ''' </summary>
    Private Sub GridIndAssetTurn_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridIndAssetTurn.CellMouseDown
        Try
            If e.RowIndex >= 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Select Case e.ColumnIndex
                        Case 4
                            Dim RecordNumber As Integer = GridIndAssetTurn.Rows(e.RowIndex).Cells("IndAssetTurnID").Value
                            ' The turnover editor gets the type in ComboBox1 and the market and
                            ' notional values in TextBox2 and TextBox1; a null among them aborts
                            ' before ShowDialog.
                            Dim frmInd As New frmIndAssetTurn(False, RecordNumber, Me.FundCode)
                            frmInd.ComboBox1.Text = GridIndAssetTurn.Rows(e.RowIndex).Cells("IndAssetTurnType").Value
                            frmInd.TextBox2.Text = GridIndAssetTurn.Rows(e.RowIndex).Cells("IndAssetTurnMarket").Value
                            frmInd.TextBox1.Text = GridIndAssetTurn.Rows(e.RowIndex).Cells("IndAssetTurnNotional").Value
                            If frmInd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ReloadIndAssetTypeTurnovers()
                            End If
                            frmInd.Dispose()
                        Case 5
                            If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                Try
                                    Dim Sql As String
                                    Dim RecordNumber As Integer = GridIndAssetTurn.Rows(e.RowIndex).Cells("IndAssetTurnID").Value
                                    ' The key is concatenated as in the exposure grid, e.g. record
                                    ' 7 gives "WHERE AIFRecordNumber=7;", with no fund-code
                                    ' condition.
                                    Sql = "DELETE * FROM AIFAssetTypeTurnover WHERE AIFRecordNumber=" & RecordNumber & ";"
                                    Dim DeleteCommand = New OleDb.OleDbCommand(Sql, objConn)
                                    DeleteCommand.ExecuteNonQuery()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                                End Try
                                ' Deferred reload as in the exposure grid; it also runs after a
                                ' failed delete, since the inner catch does not return.
                                BeginInvoke(New MethodInvoker(AddressOf ReloadIndAssetTypeTurnovers))
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Currency exposures use column 4 to edit and column 5 to delete; the key comes from the
    ''' IndCurrExpID cell in both branches.
    ''' </summary>
    Private Sub GridIndCurrExp_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridIndCurrExp.CellMouseDown
        Try
            If e.RowIndex >= 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Select Case e.ColumnIndex
                        Case 4
                            Dim RecordNumber As Integer = GridIndCurrExp.Rows(e.RowIndex).Cells("IndCurrExpID").Value
                            Dim frmInd As New frmIndCurrExp(False, RecordNumber, Me.FundCode)
                            ' The currency code goes into TextBox40 and the long and short amounts
                            ' into TextBox1 and TextBox3.
                            frmInd.TextBox40.Text = GridIndCurrExp.Rows(e.RowIndex).Cells("IndCurrExpCurr").Value
                            frmInd.TextBox1.Text = GridIndCurrExp.Rows(e.RowIndex).Cells("IndCurrExpLong").Value
                            frmInd.TextBox3.Text = GridIndCurrExp.Rows(e.RowIndex).Cells("IndCurrExpShort").Value
                            If frmInd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ReloadIndCurrencyExposures()
                            End If
                            frmInd.Dispose()
                        Case 5
                            If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                Try
                                    Dim Sql As String
                                    Dim RecordNumber As Integer = GridIndCurrExp.Rows(e.RowIndex).Cells("IndCurrExpID").Value
                                    ' For record 12 the statement reads "DELETE * FROM
                                    ' AIFCurrencyExposures WHERE AIFRecordNumber=12;".
                                    Sql = "DELETE * FROM AIFCurrencyExposures WHERE AIFRecordNumber=" & RecordNumber & ";"
                                    Dim DeleteCommand = New OleDb.OleDbCommand(Sql, objConn)
                                    DeleteCommand.ExecuteNonQuery()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                                End Try
                                ' The reload is queued after the handler returns, whether or not
                                ' the delete succeeded.
                                BeginInvoke(New MethodInvoker(AddressOf ReloadIndCurrencyExposures))
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Dominant-influence rows are edited from column 7 and deleted from column 8, both keyed by
    ''' the IndInfluenceID cell.
    ''' </summary>
    Private Sub GridIndInfluence_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridIndInfluence.CellMouseDown
        Try
            If e.RowIndex >= 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Select Case e.ColumnIndex
                        Case 7
                            Dim RecordNumber As Integer = GridIndInfluence.Rows(e.RowIndex).Cells("IndInfluenceID").Value
                            Dim frmInd As New frmIndInfluence(False, RecordNumber, Me.FundCode)
                            ' Six cells (name, BIC, LEI, transaction type, description, voting)
                            ' are copied; any null among them ends the handler before the dialog
                            ' shows.
                            frmInd.txtName.Text = GridIndInfluence.Rows(e.RowIndex).Cells("IndInfluenceName").Value
                            frmInd.txtBIC.Text = GridIndInfluence.Rows(e.RowIndex).Cells("IndInfluenceBIC").Value
                            frmInd.txtLEI.Text = GridIndInfluence.Rows(e.RowIndex).Cells("IndInfluenceLEI").Value
                            frmInd.ComboBox4.Text = GridIndInfluence.Rows(e.RowIndex).Cells("IndInfluenceTransType").Value
                            frmInd.TextBox43.Text = GridIndInfluence.Rows(e.RowIndex).Cells("IndInfluenceDescription").Value
                            frmInd.TextBox42.Text = GridIndInfluence.Rows(e.RowIndex).Cells("IndInfluenceVoting").Value
                            If frmInd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ReloadIndInfluence()
                            End If
                            frmInd.Dispose()
                        Case 8
                            If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                Try
                                    Dim Sql As String
                                    Dim RecordNumber As Integer = GridIndInfluence.Rows(e.RowIndex).Cells("IndInfluenceID").Value
                                    ' The record is removed from AIFCompaniesDominantInfluence by
                                    ' record number alone.
                                    Sql = "DELETE * FROM AIFCompaniesDominantInfluence WHERE AIFRecordNumber=" & RecordNumber & ";"
                                    Dim DeleteCommand = New OleDb.OleDbCommand(Sql, objConn)
                                    DeleteCommand.ExecuteNonQuery()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                                End Try
                                ' Queued reload, as in the other record-number grids.
                                BeginInvoke(New MethodInvoker(AddressOf ReloadIndInfluence))
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a market-risk measure. An empty FundCode is first filled from the trimmed txtCode text,
    ''' so a fund whose code has only been typed can receive records; if txtCode is blank too,
    ''' FundCode stays empty.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Try
            If Me.FundCode.Length = 0 Then
                Me.FundCode = txtCode.Text.Trim
            End If
            ' True with record number 0 is the form of call both add buttons use, while the grid
            ' edit paths pass False and the row key.
            Dim DlgFrDr As New frmRiskMarket(True, 0, Me.FundCode)
            If DlgFrDr.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The market-risk grid is reloaded only on OK, and the dialog is disposed
                ' afterwards either way.
                ReloadRiskMarket()
            End If
            DlgFrDr.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same add flow for leverage structures, using the frmLevStructures dialog that
    ''' GridLevStructures opens with False and a record number.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Try
            If Me.FundCode.Length = 0 Then
                Me.FundCode = txtCode.Text.Trim
            End If
            Dim DlgFrDr As New frmLevStructures(True, 0, Me.FundCode)
            If DlgFrDr.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ReloadLevStructures()
            End If
            DlgFrDr.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Market-risk measures are edited from column 12 and deleted from column 13, both keyed by the
    ''' RiskMarketID cell.
    ''' </summary>
    Private Sub GridRiskMarket_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridRiskMarket.CellMouseDown
        Try
            If e.RowIndex >= 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Select Case e.ColumnIndex
                        Case 12
                            Dim RecordNumber As Integer = GridRiskMarket.Rows(e.RowIndex).Cells("RiskMarketID").Value
                            Dim frmDrIn As New frmRiskMarket(False, RecordNumber, Me.FundCode)
                            ' The record number is also written into Label1 as text, which no
                            ' other edit path in this file does.
                            frmDrIn.Label1.Text = RecordNumber
                            ' Eleven row cells fill the dialog's combo boxes and text boxes; each
                            ' is converted to text, so one null cell stops the handler before the
                            ' dialog opens.
                            frmDrIn.ComboBox4.Text = GridRiskMarket.Rows(e.RowIndex).Cells("RiskMarketType").Value
                            frmDrIn.TextBox2.Text = GridRiskMarket.Rows(e.RowIndex).Cells("RiskMarketValue").Value
                            frmDrIn.TextBox1.Text = GridRiskMarket.Rows(e.RowIndex).Cells("RiskMarketCB5").Value
                            frmDrIn.TextBox3.Text = GridRiskMarket.Rows(e.RowIndex).Cells("RiskMarketCB15").Value
                            frmDrIn.TextBox4.Text = GridRiskMarket.Rows(e.RowIndex).Cells("RiskMarketCBm").Value
                            frmDrIn.TextBox7.Text = GridRiskMarket.Rows(e.RowIndex).Cells("RiskMarketCVCurrent").Value
                            frmDrIn.TextBox6.Text = GridRiskMarket.Rows(e.RowIndex).Cells("RiskMarketCVLower").Value
                            frmDrIn.TextBox5.Text = GridRiskMarket.Rows(e.RowIndex).Cells("RiskMarketCVHigher").Value
                            frmDrIn.TextBox8.Text = GridRiskMarket.Rows(e.RowIndex).Cells("RiskMarketCVARValue").Value
                            frmDrIn.ComboBox1.Text = GridRiskMarket.Rows(e.RowIndex).Cells("RiskMarketCVARType").Value
                            frmDrIn.TextBox43.Text = GridRiskMarket.Rows(e.RowIndex).Cells("RiskMarketDescription").Value
                            If frmDrIn.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ReloadRiskMarket()
                            End If
                            frmDrIn.Dispose()
                        Case 13
                            If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                Try
                                    Dim Sql As String
                                    Dim RecordNumber As Integer = GridRiskMarket.Rows(e.RowIndex).Cells("RiskMarketID").Value
                                    ' Among the record-number deletes, only this one also requires
                                    ' the fund code: record 42 gives "... AIFRecordNumber=42 AND
                                    ' AIFcode=?;", with the placeholder bound below.
                                    Sql = "DELETE * FROM AIFMarketRiskMeasures WHERE AIFRecordNumber=" & RecordNumber & " AND AIFcode=?;"
                                    Dim DeleteCommand = New OleDb.OleDbCommand(Sql, objConn)
                                    ' OleDb binds parameters by position, not by name, so
                                    ' "@AIFcode" only labels the value that fills the single ?
                                    ' placeholder.
                                    DeleteCommand.Parameters.AddWithValue("@AIFcode", Me.FundCode)
                                    DeleteCommand.ExecuteNonQuery()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                                End Try
                                ' Queued reload, run even if the delete failed.
                                BeginInvoke(New MethodInvoker(AddressOf ReloadRiskMarket))
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Counterparty exposures in category 'F' are keyed by Ranking rather than a record number:
    ''' column 6 edits and column 7 clears the ranking's values.
    ''' </summary>
    Private Sub GridRiskFCE_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridRiskFCE.CellMouseDown
        Try
            If e.RowIndex >= 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Select Case e.ColumnIndex
                        Case 6
                            Dim Ranking As Integer = GridRiskFCE.Rows(e.RowIndex).Cells("RiskFCERanking").Value
                            ' The ranking is passed where the other dialogs take a record number,
                            ' and it is also shown in ComboBox2.
                            Dim frmDrIn As New frmRiskFTC(False, Ranking, Me.FundCode)
                            frmDrIn.ComboBox2.Text = Ranking
                            frmDrIn.TextBox3.Text = GridRiskFCE.Rows(e.RowIndex).Cells("RiskFCERate").Value
                            frmDrIn.txtName.Text = GridRiskFCE.Rows(e.RowIndex).Cells("RiskFCEName").Value
                            frmDrIn.txtBIC.Text = GridRiskFCE.Rows(e.RowIndex).Cells("RiskFCEBIC").Value
                            frmDrIn.txtLEI.Text = GridRiskFCE.Rows(e.RowIndex).Cells("RiskFCELEI").Value
                            If frmDrIn.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ReloadRiskFCE()
                            End If
                            frmDrIn.Dispose()
                        Case 7
                            If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                Try
                                    Dim Sql As String
                                    Dim Ranking As Integer = GridRiskFCE.Rows(e.RowIndex).Cells("RiskFCERanking").Value
                                    ' Removal is an UPDATE, not a DELETE: the row for this
                                    ' ranking, category 'F' and fund stays, and its flag, rate,
                                    ' name, BIC and LEI are reset. For Ranking 3 the condition
                                    ' reads "Ranking =3 AND CounterpartyExposuresCategory='F' AND
                                    ' AIFcode=?".
                                    Sql = "UPDATE AIFCounterPartyExposures SET [CounterpartyExposureFlag]=0,[CounterpartyTotalExposureRate]=0,[CounterpartyIdentificationEntityName]='',[EntityIdentificationBIC]='',[EntityIdentificationLEI]='' WHERE Ranking =" & Ranking & " AND CounterpartyExposuresCategory='F' AND AIFcode=?;"
                                    Dim DeleteCommand = New OleDb.OleDbCommand(Sql, objConn)
                                    ' The fund code fills the only ? placeholder; the ranking is
                                    ' already concatenated into the text.
                                    DeleteCommand.Parameters.AddWithValue("@AIFcode", Me.FundCode)
                                    DeleteCommand.ExecuteNonQuery()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                                End Try
                                ' The reload here runs directly inside the handler rather than
                                ' through BeginInvoke, and it also runs after a failed update.
                                ReloadRiskFCE()
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the 'F' counterparty grid for category 'C', opening frmRiskCTF instead of
    ''' frmRiskFTC.
    ''' </summary>
    Private Sub GridRiskCFE_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridRiskCFE.CellMouseDown
        Try
            If e.RowIndex >= 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Select Case e.ColumnIndex
                        Case 6
                            Dim Ranking As Integer = GridRiskCFE.Rows(e.RowIndex).Cells("RiskCFERanking").Value
                            ' The ranking again stands in for the record number and is shown in
                            ' ComboBox2.
                            Dim frmDrIn As New frmRiskCTF(False, Ranking, Me.FundCode)
                            frmDrIn.ComboBox2.Text = Ranking
                            frmDrIn.TextBox3.Text = GridRiskCFE.Rows(e.RowIndex).Cells("RiskCFERate").Value
                            frmDrIn.txtName.Text = GridRiskCFE.Rows(e.RowIndex).Cells("RiskCFEName").Value
                            frmDrIn.txtBIC.Text = GridRiskCFE.Rows(e.RowIndex).Cells("RiskCFEBIC").Value
                            frmDrIn.txtLEI.Text = GridRiskCFE.Rows(e.RowIndex).Cells("RiskCFELEI").Value
                            If frmDrIn.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ReloadRiskCFE()
                            End If
                            frmDrIn.Dispose()
                        Case 7
                            If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                Try
                                    Dim Sql As String
                                    Dim Ranking As Integer = GridRiskCFE.Rows(e.RowIndex).Cells("RiskCFERanking").Value
                                    ' This is the same reset as in the 'F' grid; only the category
                                    ' letter 'C' keeps these rows apart in the shared
                                    ' AIFCounterPartyExposures table.
                                    Sql = "UPDATE AIFCounterPartyExposures SET [CounterpartyExposureFlag]=0,[CounterpartyTotalExposureRate]=0,[CounterpartyIdentificationEntityName]='',[EntityIdentificationBIC]='',[EntityIdentificationLEI]='' WHERE Ranking =" & Ranking & " AND CounterpartyExposuresCategory='C' AND AIFcode=?;"
                                    Dim DeleteCommand = New OleDb.OleDbCommand(Sql, objConn)
                                    DeleteCommand.Parameters.AddWithValue("@AIFcode", Me.FundCode)
                                    DeleteCommand.ExecuteNonQuery()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                                End Try
                                ' Direct reload, as in the 'F' grid.
                                ReloadRiskCFE()
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Leverage structures are edited from column 5 and deleted from column 6, keyed by the
    ''' LevStructuresID cell.
    ''' </summary>
    Private Sub GridLevStructures_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridLevStructures.CellMouseDown
        Try
            If e.RowIndex >= 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Select Case e.ColumnIndex
                        Case 5
                            Dim RecordNumber As Integer = GridLevStructures.Rows(e.RowIndex).Cells("LevStructuresID").Value
                            ' This is the same dialog type the add button opens, here with False
                            ' and the row's record number.
                            Dim frmInd As New frmLevStructures(False, RecordNumber, Me.FundCode)
                            frmInd.txtName.Text = GridLevStructures.Rows(e.RowIndex).Cells("LevStructuresName").Value
                            frmInd.txtBIC.Text = GridLevStructures.Rows(e.RowIndex).Cells("LevStructuresBIC").Value
                            frmInd.txtLEI.Text = GridLevStructures.Rows(e.RowIndex).Cells("LevStructuresLEI").Value
                            frmInd.TextBox3.Text = GridLevStructures.Rows(e.RowIndex).Cells("LevStructuresValue").Value
                            If frmInd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ReloadLevStructures()
                            End If
                            frmInd.Dispose()
                        Case 6
                            If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                Try
                                    Dim Sql As String
                                    Dim RecordNumber As Integer = GridLevStructures.Rows(e.RowIndex).Cells("LevStructuresID").Value
                                    ' Removal from AIFControlledStructures matches on record
                                    ' number only, e.g. "WHERE AIFRecordNumber=5;" for record 5.
                                    Sql = "DELETE * FROM AIFControlledStructures WHERE AIFRecordNumber=" & RecordNumber & ";"
                                    Dim DeleteCommand = New OleDb.OleDbCommand(Sql, objConn)
                                    DeleteCommand.ExecuteNonQuery()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                                End Try
                                ' Queued reload, run even after a failed delete.
                                BeginInvoke(New MethodInvoker(AddressOf ReloadLevStructures))
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Borrowing sources follow the counterparty pattern: the dialog takes the ranking in place of
    ''' a record number, and removal blanks the ranking's row.
    ''' </summary>
    Private Sub GridLevSources_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridLevSources.CellMouseDown
        Try
            If e.RowIndex >= 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Select Case e.ColumnIndex
                        ' Borrowing sources are keyed by their Ranking: edit at column 6 and
                        ' delete at column 7.
                        Case 6
                            Dim Ranking As Integer = GridLevSources.Rows(e.RowIndex).Cells("LevSourcesRanking").Value
                            ' Name, BIC, LEI and amount cells are copied into the dialog; a null
                            ' cell ends the handler before ShowDialog.
                            Dim frmInd As New frmLevSources(False, Ranking, Me.FundCode)
                            frmInd.txtName.Text = GridLevSources.Rows(e.RowIndex).Cells("LevSourcesName").Value
                            frmInd.txtBIC.Text = GridLevSources.Rows(e.RowIndex).Cells("LevSourcesBIC").Value
                            frmInd.txtLEI.Text = GridLevSources.Rows(e.RowIndex).Cells("LevSourcesLEI").Value
                            frmInd.TextBox3.Text = GridLevSources.Rows(e.RowIndex).Cells("LevSourcesAmount").Value
                            If frmInd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ReloadLevSources()
                            End If
                            frmInd.Dispose()
                        Case 7
                            If MsgBox("Are you sure you want to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                Try
                                    ' The ranking's row stays; it is reset to an unflagged source
                                    ' with no name, codes or amount.
                                    Dim Sql As String = "UPDATE AIFBorrowingSource SET [BorrowingSourceFlag]=0,[LeverageAmount]=0,[BorrowingSourceEntityName]='',[EntityIdentificationBIC]='',[EntityIdentificationLEI]='' WHERE Ranking =? AND AIFcode=?;"
                                    Dim DeleteCommand = New OleDb.OleDbCommand(Sql, objConn)
                                    ' Both values are positional: the ranking must be added first
                                    ' and FundCode second to match the two ? markers. CInt
                                    ' converts the ranking cell explicitly, where the other
                                    ' handlers convert implicitly.
                                    DeleteCommand.Parameters.AddWithValue("?", CInt(GridLevSources.Rows(e.RowIndex).Cells("LevSourcesRanking").Value))
                                    DeleteCommand.Parameters.AddWithValue("?", Me.FundCode)
                                    DeleteCommand.ExecuteNonQuery()
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error deleting record in database.")
                                End Try
                                ' Direct reload, as in the counterparty grids; it also runs after
                                ' a failed update.
                                ReloadLevSources()
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
