' Each method here empties one DataGridView on the form and refills it from one table through the
' form's OleDb connection. Every query is filtered by the form's FundCode. Records are appended in
' the order the query returns them, so each ORDER BY clause fixes the on-screen order. Text
' columns are trimmed, nullable numeric columns are left blank when null, and 0/1 flags are shown
' as TRUE or FALSE. The methods share only objConn and FundCode, so they can run in any order once
' FundCode is set; errors go to a message box instead of the caller.
Imports System.Data.OleDb

Partial Public Class frmFund
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Fills GridExposures from AIFPrincipalExposures for the current FundCode. The other reload
  ''' methods in this class repeat the same steps with different tables and columns, so a change to
  ''' the shared pattern has to be repeated in each of them.
  ''' </summary>
  Private Sub ReloadPrincipalExposures()
    ' The clear, the query and the fill all sit inside the Try. A failure at any step is reported
    ' by message box, and the method returns normally with the grid in whatever state it had
    ' reached.
    Try
      ' Remove all rows from Grid
      GridExposures.Rows.Clear()

      ' The table is created fresh on each call, so records loaded for an earlier fund cannot
      ' reach the grid.
      Dim dt As New DataTable
      Dim Comm As OleDbCommand
      ' OleDb binds parameters by position, not by name, so the single ? takes the first and only
      ' parameter added below, whatever name it is given. Rows are appended in the order returned,
      ' so ORDER BY Ranking decides the grid order.
      Comm = New OleDbCommand("SELECT * FROM AIFPrincipalExposures WHERE AIFcode = ? ORDER BY Ranking", objConn)
      Comm.CommandType = CommandType.Text
      Comm.Parameters.AddWithValue("?", FundCode)
      Dim da As OleDbDataAdapter
      da = New OleDbDataAdapter(Comm)
      ' AddWithKey also brings the primary key into the table's schema; below, only column values
      ' are read from each row.
      da.MissingSchemaAction = MissingSchemaAction.AddWithKey
      ' Fill opens the connection if it is closed and returns it to that state afterwards, so this
      ' works whether or not objConn is already open.
      da.Fill(dt)
      Comm = Nothing
      Dim row As DataRow
      ' With no matching records the loop never runs, and the grid stays empty after the clear
      ' above.
      If dt.Rows.Count > 0 Then
        For Each row In dt.Rows
          Dim index As Integer
          index = 0
          ' Inserting at RowCount appends a blank row, so grid row N holds the Nth record of the
          ' sorted result; three records use the indexes 0, 1 and 2.
          index = Me.GridExposures.RowCount
          GridExposures.Rows.Insert(index)
          ' Ranking is copied without conversion, so a null Ranking reaches the cell as DBNull
          ' rather than as blank text.
          GridExposures.Rows(index).Cells("ExpRanking").Value() = row("Ranking")
          ' ToString on a DBNull value gives an empty string, so null text columns show as blank
          ' cells instead of raising an error. Trim strips surrounding spaces held in the column.
          GridExposures.Rows(index).Cells("ExpAssetType").Value() = row("AssetMacroType").ToString.Trim
          GridExposures.Rows(index).Cells("ExpSubAssetType").Value() = row("SubAssetType").ToString.Trim
          GridExposures.Rows(index).Cells("ExpPositionType").Value() = row("PositionType").ToString.Trim
          ' Numeric columns are guarded rather than turned into text. A null amount leaves the
          ' cell unset, while a stored zero still shows as 0.
          If Not IsDBNull(row("AggregatedValueAmount")) Then
            GridExposures.Rows(index).Cells("ExpValue").Value() = row("AggregatedValueAmount")
          End If
          If Not IsDBNull(row("AggregatedValueRate")) Then
            GridExposures.Rows(index).Cells("ExpRate").Value() = row("AggregatedValueRate")
          End If
          GridExposures.Rows(index).Cells("ExpCounterparty").Value() = row("CounterpartyEntityName").ToString.Trim
          GridExposures.Rows(index).Cells("ExpBIC").Value() = row("EntityIdentificationBIC").ToString.Trim
          GridExposures.Rows(index).Cells("ExpLEI").Value() = row("EntityIdentificationLEI").ToString.Trim
          ' Every row gets the fixed labels EDIT and DELETE in these two columns, whatever the
          ' record contains.
          GridExposures.Rows(index).Cells("ExpEdit").Value() = "EDIT"
          GridExposures.Rows(index).Cells("ExpDelete").Value() = "DELETE"

        Next
      End If
    Catch ex As Exception
      ' Only the message text is shown and the exception is not rethrown, so the caller cannot
      ' tell that the reload failed.
      MsgBox(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Rebuilds GridInstruments from AIFMainInstrumentsTraded for the current FundCode, ordered by
  ''' Ranking, in the same clear-then-fill way as ReloadPrincipalExposures.
  ''' </summary>
  Private Sub ReloadInstrumentsAIF()
    Try
      ' Remove all rows from Grid
      GridInstruments.Rows.Clear()

      Dim dt As New DataTable
      Dim Comm As OleDbCommand
      Comm = New OleDbCommand("SELECT * FROM AIFMainInstrumentsTraded WHERE AIFcode = ? ORDER BY Ranking", objConn)
      Comm.CommandType = CommandType.Text
      Comm.Parameters.AddWithValue("?", FundCode)
      Dim da As OleDbDataAdapter
      da = New OleDbDataAdapter(Comm)
      da.MissingSchemaAction = MissingSchemaAction.AddWithKey
      da.Fill(dt)
      Comm = Nothing
      Dim row As DataRow
      If dt.Rows.Count > 0 Then
        For Each row In dt.Rows
          Dim index As Integer
          index = 0
          index = Me.GridInstruments.RowCount
          GridInstruments.Rows.Insert(index)
          GridInstruments.Rows(index).Cells("InstRanking").Value() = row("Ranking")
          ' SubAssetType from the table fills the InstType column. Column names inside row(...)
          ' must match the table exactly, or the lookup throws and the catch reports it.
          GridInstruments.Rows(index).Cells("InstType").Value() = row("SubAssetType").ToString.Trim
          GridInstruments.Rows(index).Cells("InstName").Value() = row("InstrumentName").ToString.Trim
          ' PositionValue is the only guarded numeric column here; a null leaves InstValue empty
          ' while the text cells of that row are still filled.
          If Not IsDBNull(row("PositionValue")) Then
            GridInstruments.Rows(index).Cells("InstValue").Value() = row("PositionValue")
          End If
          GridInstruments.Rows(index).Cells("InstEdit").Value() = "EDIT"
          GridInstruments.Rows(index).Cells("InstDelete").Value() = "DELETE"

        Next
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Fills GridPortfolio from AIFPortfolioConcentrations for the current FundCode, ordered by
  ''' Ranking. Each row carries market type and code, an amount, a rate and counterparty
  ''' identifiers.
  ''' </summary>
  Private Sub ReloadPortfolioConcentrations()
    Try
      ' Remove all rows from Grid
      GridPortfolio.Rows.Clear()

      Dim dt As New DataTable
      Dim Comm As OleDbCommand
      Comm = New OleDbCommand("SELECT * FROM AIFPortfolioConcentrations WHERE AIFcode = ? ORDER BY Ranking", objConn)
      Comm.CommandType = CommandType.Text
      Comm.Parameters.AddWithValue("?", FundCode)
      Dim da As OleDbDataAdapter
      da = New OleDbDataAdapter(Comm)
      da.MissingSchemaAction = MissingSchemaAction.AddWithKey
      da.Fill(dt)
      Comm = Nothing
      Dim row As DataRow
      If dt.Rows.Count > 0 Then
        For Each row In dt.Rows
          Dim index As Integer
          index = 0
          index = Me.GridPortfolio.RowCount
          GridPortfolio.Rows.Insert(index)
          GridPortfolio.Rows(index).Cells("PortRanking").Value() = row("Ranking")
          ' The asset column here reads AssetType, while the exposures grid reads AssetMacroType;
          ' the two tables name this column differently.
          GridPortfolio.Rows(index).Cells("PortAssetType").Value() = row("AssetType").ToString.Trim
          GridPortfolio.Rows(index).Cells("PortPositionType").Value() = row("PositionType").ToString.Trim
          GridPortfolio.Rows(index).Cells("PortMarketType").Value() = row("MarketType").ToString.Trim
          GridPortfolio.Rows(index).Cells("PortMarket").Value() = row("MarketCode").ToString.Trim
          ' Amount and rate are checked separately, so a record can show one without the other,
          ' for example an amount of 500 with a blank rate.
          If Not IsDBNull(row("AggregatedValueAmount")) Then
            GridPortfolio.Rows(index).Cells("PortValue").Value() = row("AggregatedValueAmount")
          End If
          If Not IsDBNull(row("AggregatedValueRate")) Then
            GridPortfolio.Rows(index).Cells("PortRate").Value() = row("AggregatedValueRate")
          End If
          GridPortfolio.Rows(index).Cells("PortCounterparty").Value() = row("CounterpartyEntityName").ToString.Trim
          GridPortfolio.Rows(index).Cells("PortBIC").Value() = row("EntityIdentificationBIC").ToString.Trim
          GridPortfolio.Rows(index).Cells("PortLEI").Value() = row("EntityIdentificationLEI").ToString.Trim
          GridPortfolio.Rows(index).Cells("PortEdit").Value() = "EDIT"
          GridPortfolio.Rows(index).Cells("PortDelete").Value() = "DELETE"

        Next
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Fills GridMarkets from AIFPrincipalMarket, ordered by Ranking, with a single guarded numeric
  ''' column, the aggregated amount.
  ''' </summary>
  Private Sub ReloadPrincipalMarketsAIF()
    Try
      ' Remove all rows from Grid
      GridMarkets.Rows.Clear()

      Dim dt As New DataTable
      Dim Comm As OleDbCommand
      Comm = New OleDbCommand("SELECT * FROM AIFPrincipalMarket WHERE AIFcode = ? ORDER BY Ranking", objConn)
      Comm.CommandType = CommandType.Text
      Comm.Parameters.AddWithValue("?", FundCode)
      Dim da As OleDbDataAdapter
      da = New OleDbDataAdapter(Comm)
      da.MissingSchemaAction = MissingSchemaAction.AddWithKey
      da.Fill(dt)
      Comm = Nothing
      Dim row As DataRow
      If dt.Rows.Count > 0 Then
        For Each row In dt.Rows
          Dim index As Integer
          index = 0
          index = Me.GridMarkets.RowCount
          GridMarkets.Rows.Insert(index)
          GridMarkets.Rows(index).Cells("MkRanking").Value() = row("Ranking")
          GridMarkets.Rows(index).Cells("MkType").Value() = row("MarketType").ToString.Trim
          ' MarketCode is shown as stored, only trimmed; no lookup or validation is applied here.
          GridMarkets.Rows(index).Cells("MkCode").Value() = row("MarketCode").ToString.Trim
          If Not IsDBNull(row("AggregatedValueAmount")) Then
            GridMarkets.Rows(index).Cells("MkValue").Value() = row("AggregatedValueAmount")
          End If
          GridMarkets.Rows(index).Cells("MkEdit").Value() = "EDIT"
          GridMarkets.Rows(index).Cells("MkDelete").Value() = "DELETE"

        Next
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Fills GridShareClass from AIFShareClass. There is no Ranking here: ShareClassRecordNumber is
  ''' both the sort key and the value written to ClID.
  ''' </summary>
  Private Sub ReloadClasses()
    Try
      ' Remove all rows from Grid
      GridShareClass.Rows.Clear()

      Dim dt As New DataTable
      Dim Comm As OleDbCommand
      Comm = New OleDbCommand("SELECT * FROM AIFShareClass WHERE AIFcode = ? ORDER BY ShareClassRecordNumber", objConn)
      Comm.CommandType = CommandType.Text
      Comm.Parameters.AddWithValue("?", FundCode)
      Dim da As OleDbDataAdapter
      da = New OleDbDataAdapter(Comm)
      da.MissingSchemaAction = MissingSchemaAction.AddWithKey
      da.Fill(dt)
      Comm = Nothing
      Dim row As DataRow
      If dt.Rows.Count > 0 Then
        For Each row In dt.Rows
          Dim index As Integer
          index = 0
          index = Me.GridShareClass.RowCount
          GridShareClass.Rows.Insert(index)
          ' The record number goes into the cell as the raw column value, so ClID holds the
          ' table's own value type rather than text.
          GridShareClass.Rows(index).Cells("ClID").Value() = row("ShareClassRecordNumber")
          GridShareClass.Rows(index).Cells("ClName").Value() = row("ShareClassName").ToString.Trim
          GridShareClass.Rows(index).Cells("ClEdit").Value() = "EDIT"
          GridShareClass.Rows(index).Cells("ClDelete").Value() = "DELETE"

        Next
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try

  End Sub

  ''' <summary>
  ''' Fills GridStrategies from AIFInvestmentStrategies, sorted by AIFRecordNumber, which is also
  ''' shown in StrID.
  ''' </summary>
  Private Sub ReloadStrategies()
    Try
      ' Remove all rows from Grid
      GridStrategies.Rows.Clear()

      Dim dt As New DataTable
      Dim Comm As OleDbCommand
      Comm = New OleDbCommand("SELECT * FROM AIFInvestmentStrategies WHERE AIFcode = ? ORDER BY AIFRecordNumber", objConn)
      Comm.CommandType = CommandType.Text
      Comm.Parameters.AddWithValue("?", FundCode)
      Dim da As OleDbDataAdapter
      da = New OleDbDataAdapter(Comm)
      da.MissingSchemaAction = MissingSchemaAction.AddWithKey
      da.Fill(dt)
      Comm = Nothing
      Dim row As DataRow
      If dt.Rows.Count > 0 Then
        For Each row In dt.Rows
          Dim index As Integer
          index = 0
          index = Me.GridStrategies.RowCount
          GridStrategies.Rows.Insert(index)
          GridStrategies.Rows(index).Cells("StrID").Value() = row("AIFRecordNumber")
          GridStrategies.Rows(index).Cells("StrType").Value() = row("InvestmentStrategiesCategory").ToString.Trim
          GridStrategies.Rows(index).Cells("StrStrategy").Value() = row("StrategyType").ToString.Trim
          ' PrimaryStrategyFlag is shown as stored text. Unlike the counterparty flags further
          ' down, it is not turned into TRUE or FALSE.
          GridStrategies.Rows(index).Cells("StrPrimary").Value() = row("PrimaryStrategyFlag").ToString.Trim
          ' For StrategyType MULT_HFND, MULT_PEQF or MULT_REST, StrNAV is left blank even when
          ' StrategyNAVRate holds a value. For example, MULT_PEQF with a rate of 40 shows a blank
          ' cell, while any other type with 40 shows 40. A null type becomes an empty string,
          ' which is not one of the three, so its rate is still shown. The test runs on trimmed
          ' text, so spaces stored around the type do not change the result.
          If Not (row("StrategyType").ToString.Trim = "MULT_HFND" Or row("StrategyType").ToString.Trim = "MULT_PEQF" Or row("StrategyType").ToString.Trim = "MULT_REST") Then
            If Not IsDBNull(row("StrategyNAVRate")) Then
              GridStrategies.Rows(index).Cells("StrNAV").Value() = row("StrategyNAVRate")
            End If
          End If
          ' The description is written for every strategy type; a null gives a blank cell.
          GridStrategies.Rows(index).Cells("StrDescription").Value() = row("StrategyTypeOtherDescription").ToString.Trim
          GridStrategies.Rows(index).Cells("StrEdit").Value() = "EDIT"
          GridStrategies.Rows(index).Cells("StrDelete").Value() = "DELETE"

        Next
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Fills GridMaster from AIFMaster in MasterRecordNumber order. That number is shown in MstID,
  ''' and the name, reporting member state and national code are shown as trimmed text.
  ''' </summary>
  Private Sub ReloadMasterFeeder()
    Try
      ' Remove all rows from Grid
      GridMaster.Rows.Clear()

      Dim dt As New DataTable
      Dim Comm As OleDbCommand
      Comm = New OleDbCommand("SELECT * FROM AIFMaster WHERE AIFcode = ? ORDER BY MasterRecordNumber", objConn)
      Comm.CommandType = CommandType.Text
      Comm.Parameters.AddWithValue("?", FundCode)
      Dim da As OleDbDataAdapter
      da = New OleDbDataAdapter(Comm)
      da.MissingSchemaAction = MissingSchemaAction.AddWithKey
      da.Fill(dt)
      Comm = Nothing
      Dim row As DataRow
      If dt.Rows.Count > 0 Then
        For Each row In dt.Rows
          Dim index As Integer
          index = 0
          index = Me.GridMaster.RowCount
          GridMaster.Rows.Insert(index)
          GridMaster.Rows(index).Cells("MstID").Value() = row("MasterRecordNumber")
          GridMaster.Rows(index).Cells("MstName").Value() = row("MasterName").ToString.Trim
          GridMaster.Rows(index).Cells("MstCountry").Value() = row("MasterReportingMemberState").ToString.Trim
          GridMaster.Rows(index).Cells("MstCode").Value() = row("MasterNationalCode").ToString.Trim
          GridMaster.Rows(index).Cells("MstEdit").Value() = "EDIT"
          GridMaster.Rows(index).Cells("MstDelete").Value() = "DELETE"

        Next
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Fills GridPrimeBrokers from AIFPrimeBrokers in PrimeBrokersRecordNumber order. The name comes
  ''' from the EntityName column, not the CounterpartyEntityName column read by the exposure grids.
  ''' </summary>
  Private Sub ReloadBrokers()
    Try
      ' Remove all rows from Grid
      GridPrimeBrokers.Rows.Clear()

      Dim dt As New DataTable
      Dim Comm As OleDbCommand
      Comm = New OleDbCommand("SELECT * FROM AIFPrimeBrokers WHERE AIFcode = ? ORDER BY PrimeBrokersRecordNumber", objConn)
      Comm.CommandType = CommandType.Text
      Comm.Parameters.AddWithValue("?", FundCode)
      Dim da As OleDbDataAdapter
      da = New OleDbDataAdapter(Comm)
      da.MissingSchemaAction = MissingSchemaAction.AddWithKey
      da.Fill(dt)
      Comm = Nothing
      Dim row As DataRow
      If dt.Rows.Count > 0 Then
        For Each row In dt.Rows
          Dim index As Integer
          index = 0
          index = Me.GridPrimeBrokers.RowCount
          GridPrimeBrokers.Rows.Insert(index)
          GridPrimeBrokers.Rows(index).Cells("BrID").Value() = row("PrimeBrokersRecordNumber")
          GridPrimeBrokers.Rows(index).Cells("BrName").Value() = row("EntityName").ToString.Trim
          GridPrimeBrokers.Rows(index).Cells("BrBIC").Value() = row("EntityIdentificationBIC").ToString.Trim
          GridPrimeBrokers.Rows(index).Cells("BrLEI").Value() = row("EntityIdentificationLEI").ToString.Trim
          GridPrimeBrokers.Rows(index).Cells("BrEdit").Value() = "EDIT"
          GridPrimeBrokers.Rows(index).Cells("BrDelete").Value() = "DELETE"

        Next
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' ReloadRiskFCE and ReloadRiskCFE read the same table, AIFCounterPartyExposures, and split it by
  ''' category: 'F' rows go to GridRiskFCE and 'C' rows to GridRiskCFE. A record with any other
  ''' category appears in neither grid.
  ''' </summary>
  Private Sub ReloadRiskFCE()
    Try
      ' Remove all rows from Grid
      GridRiskFCE.Rows.Clear()

      Dim dt As New DataTable
      Dim Comm As OleDbCommand
      ' The category is written into the SQL as a literal, not as a parameter, so the single ?
      ' still binds FundCode alone.
      Comm = New OleDbCommand("SELECT * FROM AIFCounterPartyExposures WHERE AIFcode = ? AND CounterpartyExposuresCategory='F' ORDER BY Ranking", objConn)
      Comm.CommandType = CommandType.Text
      Comm.Parameters.AddWithValue("?", FundCode)
      Dim da As OleDbDataAdapter
      da = New OleDbDataAdapter(Comm)
      da.MissingSchemaAction = MissingSchemaAction.AddWithKey
      da.Fill(dt)
      Comm = Nothing
      Dim row As DataRow
      If dt.Rows.Count > 0 Then
        For Each row In dt.Rows
          Dim index As Integer
          index = 0
          index = Me.GridRiskFCE.RowCount
          GridRiskFCE.Rows.Insert(index)
          GridRiskFCE.Rows(index).Cells("RiskFCERanking").Value() = row("Ranking")
          ' IsDBNull is tested first and AndAlso short-circuits, so the comparison with 1 never
          ' runs on a null. A flag of 1 shows TRUE, while null, 0, 2 or any other value shows
          ' FALSE.
          If Not IsDBNull(row("CounterpartyExposureFlag")) AndAlso row("CounterpartyExposureFlag") = 1 Then
            GridRiskFCE.Rows(index).Cells("RiskFCEFlag").Value() = "TRUE"
          Else
            GridRiskFCE.Rows(index).Cells("RiskFCEFlag").Value() = "FALSE"
          End If
          GridRiskFCE.Rows(index).Cells("RiskFCEName").Value() = row("CounterpartyIdentificationEntityName").ToString.Trim
          GridRiskFCE.Rows(index).Cells("RiskFCEBIC").Value() = row("EntityIdentificationBIC").ToString.Trim
          GridRiskFCE.Rows(index).Cells("RiskFCELEI").Value() = row("EntityIdentificationLEI").ToString.Trim
          ' The rate is guarded like the other numeric columns, so a null rate leaves RiskFCERate
          ' empty.
          If Not IsDBNull(row("CounterpartyTotalExposureRate")) Then
            GridRiskFCE.Rows(index).Cells("RiskFCERate").Value() = row("CounterpartyTotalExposureRate")
          End If

          GridRiskFCE.Rows(index).Cells("RiskFCEEdit").Value() = "EDIT"
          GridRiskFCE.Rows(index).Cells("RiskFCEDelete").Value() = "DELETE"

        Next
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Does the same as ReloadRiskFCE for category 'C', writing into the RiskCFE columns of
  ''' GridRiskCFE. A column change in AIFCounterPartyExposures has to be made in both methods.
  ''' </summary>
  Private Sub ReloadRiskCFE()
    Try
      ' Remove all rows from Grid
      GridRiskCFE.Rows.Clear()

      Dim dt As New DataTable
      Dim Comm As OleDbCommand
      Comm = New OleDbCommand("SELECT * FROM AIFCounterPartyExposures WHERE AIFcode = ? AND CounterpartyExposuresCategory='C' ORDER BY Ranking", objConn)
      Comm.CommandType = CommandType.Text
      Comm.Parameters.AddWithValue("?", FundCode)
      Dim da As OleDbDataAdapter
      da = New OleDbDataAdapter(Comm)
      da.MissingSchemaAction = MissingSchemaAction.AddWithKey
      da.Fill(dt)
      Comm = Nothing
      Dim row As DataRow
      If dt.Rows.Count > 0 Then
        For Each row In dt.Rows
          Dim index As Integer
          index = 0
          index = Me.GridRiskCFE.RowCount
          GridRiskCFE.Rows.Insert(index)
          GridRiskCFE.Rows(index).Cells("RiskCFERanking").Value() = row("Ranking")
          ' Same rule as the F grid: only a non-null flag equal to 1 gives TRUE; everything else
          ' gives FALSE.
          If Not IsDBNull(row("CounterpartyExposureFlag")) AndAlso row("CounterpartyExposureFlag") = 1 Then
            GridRiskCFE.Rows(index).Cells("RiskCFEFlag").Value() = "TRUE"
          Else
            GridRiskCFE.Rows(index).Cells("RiskCFEFlag").Value() = "FALSE"
          End If
          GridRiskCFE.Rows(index).Cells("RiskCFEName").Value() = row("CounterpartyIdentificationEntityName").ToString.Trim
          GridRiskCFE.Rows(index).Cells("RiskCFEBIC").Value() = row("EntityIdentificationBIC").ToString.Trim
          GridRiskCFE.Rows(index).Cells("RiskCFELEI").Value() = row("EntityIdentificationLEI").ToString.Trim
          If Not IsDBNull(row("CounterpartyTotalExposureRate")) Then
            GridRiskCFE.Rows(index).Cells("RiskCFERate").Value() = row("CounterpartyTotalExposureRate")
          End If

          GridRiskCFE.Rows(index).Cells("RiskCFEEdit").Value() = "EDIT"
          GridRiskCFE.Rows(index).Cells("RiskCFEDelete").Value() = "DELETE"

        Next
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Reads a separate table, AIFCCPExposures. Its flag and name columns carry the CCP prefix, and
  ''' its numeric column is an exposure value rather than a rate.
  ''' </summary>
  Private Sub ReloadRiskCCP()
    Try
      ' Remove all rows from Grid
      GridRiskCCP.Rows.Clear()

      Dim dt As New DataTable
      Dim Comm As OleDbCommand
      Comm = New OleDbCommand("SELECT * FROM AIFCCPExposures WHERE AIFcode = ? ORDER BY Ranking", objConn)
      Comm.CommandType = CommandType.Text
      Comm.Parameters.AddWithValue("?", FundCode)
      Dim da As OleDbDataAdapter
      da = New OleDbDataAdapter(Comm)
      da.MissingSchemaAction = MissingSchemaAction.AddWithKey
      da.Fill(dt)
      Comm = Nothing
      Dim row As DataRow
      If dt.Rows.Count > 0 Then
        For Each row In dt.Rows
          Dim index As Integer
          index = 0
          index = Me.GridRiskCCP.RowCount
          GridRiskCCP.Rows.Insert(index)
          GridRiskCCP.Rows(index).Cells("RiskCCPRanking").Value() = row("Ranking")
          ' The TRUE/FALSE rule of the counterparty grids is applied to CCPExposureFlag: a null,
          ' or any value other than 1, shows FALSE.
          If Not IsDBNull(row("CCPExposureFlag")) AndAlso row("CCPExposureFlag") = 1 Then
            GridRiskCCP.Rows(index).Cells("RiskCCPFlag").Value() = "TRUE"
          Else
            GridRiskCCP.Rows(index).Cells("RiskCCPFlag").Value() = "FALSE"
          End If
          GridRiskCCP.Rows(index).Cells("RiskCCPName").Value() = row("CCPIdentificationEntityName").ToString.Trim
          GridRiskCCP.Rows(index).Cells("RiskCCPBIC").Value() = row("EntityIdentificationBIC").ToString.Trim
          GridRiskCCP.Rows(index).Cells("RiskCCPLEI").Value() = row("EntityIdentificationLEI").ToString.Trim
          ' A null CCPExposureValue leaves RiskCCPValue empty; a stored 0 shows as 0.
          If Not IsDBNull(row("CCPExposureValue")) Then
            GridRiskCCP.Rows(index).Cells("RiskCCPValue").Value() = row("CCPExposureValue")
          End If

          GridRiskCCP.Rows(index).Cells("RiskCCPEdit").Value() = "EDIT"
          GridRiskCCP.Rows(index).Cells("RiskCCPDelete").Value() = "DELETE"

        Next
      End If
    Catch ex As Exception
      ' Any rows added before the failure stay in the grid. For example, if the third record
      ' raises an error, rows one and two and a partly filled third row remain.
      MsgBox(ex.Message)
    End Try
  End Sub

End Class
