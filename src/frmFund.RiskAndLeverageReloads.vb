' Rebuilds four grids on the fund form (market risk measures, borrowing sources, controlled
' structures and investor groups) from database tables, keeping only rows whose AIFcode equals the
' form's FundCode. Each routine clears its grid, runs a parameterized SELECT on the shared objConn
' connection, and fills a DataTable. It then appends one grid row per record, copying the columns
' across and adding fixed EDIT and DELETE captions. The routines share no state beyond objConn,
' FundCode and their own grid, so they can be called in any order. A failure is reported in a
' message box and is not passed on to the caller.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data
Partial Public Class frmFund
    Inherits System.Windows.Forms.Form

#Region "Reload"
    ''' <summary>
    ''' Loads market risk measures in AIFRecordNumber order; the record number is kept in the
    ''' RiskMarketID cell, so each grid row carries the key of its source record.
    ''' </summary>
    Private Sub ReloadRiskMarket()

        Try
            ' Clearing first stops a repeated reload from duplicating rows, and it leaves the grid
            ' empty if the query then fails.
            GridRiskMarket.Rows.Clear()

            Dim RiskMarketTable As New DataTable
            Dim RiskMarketAdapter As OleDbDataAdapter
            Dim RiskMarketCommand As OleDbCommand
            Dim RiskMarketRow As DataRow
            Dim rowCounter As Integer

            ' OleDb binds ? placeholders by position, so the name given to the parameter below
            ' does not affect matching; only its order does.
            RiskMarketCommand = New OleDbCommand("SELECT * FROM AIFMarketRiskMeasures WHERE AIFcode = ? ORDER BY AIFRecordNumber", objConn)
            ' When FundCode is Nothing an empty string is sent, so the parameter always has a
            ' value and only rows whose AIFcode is empty can match.
            RiskMarketCommand.Parameters.AddWithValue("@AIFcode", If(FundCode, String.Empty))
            RiskMarketCommand.CommandType = CommandType.Text
            RiskMarketAdapter = New OleDbDataAdapter(RiskMarketCommand)
            ' AddWithKey makes Fill load primary key and column constraint information into the
            ' table along with the column definitions.
            RiskMarketAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
            RiskMarketAdapter.Fill(RiskMarketTable)
            ' Only the local variable is cleared here; the adapter still refers to the command as
            ' its SelectCommand.
            RiskMarketCommand = Nothing
            If RiskMarketTable.Rows.Count > 0 Then
                For Each RiskMarketRow In RiskMarketTable.Rows
                    rowCounter = 0
                    ' Inserting at the current RowCount appends the row: with two rows already
                    ' present, the new row goes at index 2, and the cell assignments below address
                    ' that index.
                    rowCounter = GridRiskMarket.RowCount
                    GridRiskMarket.Rows.Insert(rowCounter)
                    GridRiskMarket.Rows(rowCounter).Cells("RiskMarketID").Value = RiskMarketRow("AIFRecordNumber")
                    ' Calling ToString on a DBNull value gives an empty string, so text columns
                    ' need no null check; Trim strips surrounding spaces.
                    GridRiskMarket.Rows(rowCounter).Cells("RiskMarketType").Value = RiskMarketRow("RiskMeasureType").ToString.Trim
                    ' Numeric columns are copied only when they are not DBNull, so a null value
                    ' leaves the cell blank instead of holding DBNull.
                    If Not IsDBNull(RiskMarketRow("RiskMeasureValue")) Then GridRiskMarket.Rows(rowCounter).Cells("RiskMarketValue").Value = RiskMarketRow("RiskMeasureValue")
                    If Not IsDBNull(RiskMarketRow("LessFiveYearsRiskMeasureValue")) Then GridRiskMarket.Rows(rowCounter).Cells("RiskMarketCB5").Value = RiskMarketRow("LessFiveYearsRiskMeasureValue")
                    If Not IsDBNull(RiskMarketRow("FifthteenYearsRiskMeasureValue")) Then GridRiskMarket.Rows(rowCounter).Cells("RiskMarketCB15").Value = RiskMarketRow("FifthteenYearsRiskMeasureValue")
                    If Not IsDBNull(RiskMarketRow("MoreFifthteenYearsRiskMeasureValue")) Then GridRiskMarket.Rows(rowCounter).Cells("RiskMarketCBm").Value = RiskMarketRow("MoreFifthteenYearsRiskMeasureValue")

                    ' The current, lower and higher market values and the VaR value follow the
                    ' same null rule: a cell is filled only when the database has a value.
                    If Not IsDBNull(RiskMarketRow("CurrentMarketRiskMeasureValue")) Then GridRiskMarket.Rows(rowCounter).Cells("RiskMarketCVCurrent").Value = RiskMarketRow("CurrentMarketRiskMeasureValue")
                    If Not IsDBNull(RiskMarketRow("LowerMarketRiskMeasureValue")) Then GridRiskMarket.Rows(rowCounter).Cells("RiskMarketCVLower").Value = RiskMarketRow("LowerMarketRiskMeasureValue")
                    If Not IsDBNull(RiskMarketRow("HigherMarketRiskMeasureValue")) Then GridRiskMarket.Rows(rowCounter).Cells("RiskMarketCVHigher").Value = RiskMarketRow("HigherMarketRiskMeasureValue")
                    If Not IsDBNull(RiskMarketRow("VARValue")) Then GridRiskMarket.Rows(rowCounter).Cells("RiskMarketCVARValue").Value = RiskMarketRow("VARValue")
                    GridRiskMarket.Rows(rowCounter).Cells("RiskMarketCVARType").Value = RiskMarketRow("VARCalculationMethodCodeType").ToString.Trim
                    GridRiskMarket.Rows(rowCounter).Cells("RiskMarketDescription").Value = RiskMarketRow("RiskMeasureDescription").ToString.Trim

                    ' Every row gets the same action captions, whatever data the row holds.
                    GridRiskMarket.Rows(rowCounter).Cells("RiskMarketEdit").Value = "EDIT"
                    GridRiskMarket.Rows(rowCounter).Cells("RiskMarketDelete").Value = "DELETE"
                Next
            End If

        Catch ex As Exception
            ' Errors from the query or from a wrong column or cell name end up here; rows added
            ' before the error stay in the grid.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads borrowing sources ordered by Ranking rather than by record number, and the Ranking
    ''' value is the only key copied into each row.
    ''' </summary>
    Private Sub ReloadLevSources()

        Try
            GridLevSources.Rows.Clear()

            Dim LevSourcesTable As New DataTable
            Dim LevSourcesAdapter As OleDbDataAdapter
            Dim LevSourcesCommand As OleDbCommand
            Dim LevSourcesRow As DataRow
            Dim rowCounter As Integer

            LevSourcesCommand = New OleDbCommand("SELECT * FROM AIFBorrowingSource WHERE AIFcode = ? ORDER BY Ranking", objConn)
            LevSourcesCommand.Parameters.AddWithValue("@AIFcode", If(FundCode, String.Empty))
            LevSourcesCommand.CommandType = CommandType.Text
            LevSourcesAdapter = New OleDbDataAdapter(LevSourcesCommand)
            LevSourcesAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
            LevSourcesAdapter.Fill(LevSourcesTable)
            LevSourcesCommand = Nothing
            If LevSourcesTable.Rows.Count > 0 Then
                For Each LevSourcesRow In LevSourcesTable.Rows
                    rowCounter = 0
                    rowCounter = GridLevSources.RowCount
                    GridLevSources.Rows.Insert(rowCounter)
                    GridLevSources.Rows(rowCounter).Cells("LevSourcesRanking").Value = LevSourcesRow("Ranking")
                    ' AndAlso short-circuits, so the comparison never runs on a DBNull value. Only
                    ' a stored 1 gives "TRUE"; null, 0 or any other value gives "FALSE".
                    If Not IsDBNull(LevSourcesRow("BorrowingSourceFlag")) AndAlso LevSourcesRow("BorrowingSourceFlag") = 1 Then
                        GridLevSources.Rows(rowCounter).Cells("LevSourcesFlag").Value = "TRUE"
                    Else
                        GridLevSources.Rows(rowCounter).Cells("LevSourcesFlag").Value = "FALSE"
                    End If
                    ' The name, BIC and LEI text columns rely on ToString turning nulls into empty
                    ' strings.
                    GridLevSources.Rows(rowCounter).Cells("LevSourcesName").Value = LevSourcesRow("BorrowingSourceEntityName").ToString.Trim
                    GridLevSources.Rows(rowCounter).Cells("LevSourcesBIC").Value = LevSourcesRow("EntityIdentificationBIC").ToString.Trim
                    GridLevSources.Rows(rowCounter).Cells("LevSourcesLEI").Value = LevSourcesRow("EntityIdentificationLEI").ToString.Trim
                    ' A null leverage amount leaves the amount cell blank.
                    If Not IsDBNull(LevSourcesRow("LeverageAmount")) Then GridLevSources.Rows(rowCounter).Cells("LevSourcesAmount").Value = LevSourcesRow("LeverageAmount")
                    GridLevSources.Rows(rowCounter).Cells("LevSourcesEdit").Value = "EDIT"
                    GridLevSources.Rows(rowCounter).Cells("LevSourcesDelete").Value = "DELETE"
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads controlled structures in AIFRecordNumber order, with the record number stored in
    ''' LevStructuresID, using the same clear, fill and append steps as the other reloads.
    ''' </summary>
    Private Sub ReloadLevStructures()

        Try
            GridLevStructures.Rows.Clear()

            Dim LevStructuresTable As New DataTable
            Dim LevStructuresAdapter As OleDbDataAdapter
            Dim LevStructuresCommand As OleDbCommand
            Dim LevStructuresRow As DataRow
            Dim rowCounter As Integer

            LevStructuresCommand = New OleDbCommand("SELECT * FROM AIFControlledStructures WHERE AIFcode = ? ORDER BY AIFRecordNumber", objConn)
            LevStructuresCommand.Parameters.AddWithValue("@AIFcode", If(FundCode, String.Empty))
            LevStructuresCommand.CommandType = CommandType.Text
            LevStructuresAdapter = New OleDbDataAdapter(LevStructuresCommand)
            LevStructuresAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
            LevStructuresAdapter.Fill(LevStructuresTable)
            LevStructuresCommand = Nothing
            If LevStructuresTable.Rows.Count > 0 Then
                For Each LevStructuresRow In LevStructuresTable.Rows
                    rowCounter = 0
                    rowCounter = GridLevStructures.RowCount
                    GridLevStructures.Rows.Insert(rowCounter)
                    GridLevStructures.Rows(rowCounter).Cells("LevStructuresID").Value = LevStructuresRow("AIFRecordNumber")
                    GridLevStructures.Rows(rowCounter).Cells("LevStructuresName").Value = LevStructuresRow("ControlledStructureEntityName").ToString.Trim
                    GridLevStructures.Rows(rowCounter).Cells("LevStructuresBIC").Value = LevStructuresRow("EntityIdentificationBIC").ToString.Trim
                    GridLevStructures.Rows(rowCounter).Cells("LevStructuresLEI").Value = LevStructuresRow("EntityIdentificationLEI").ToString.Trim
                    ' A null exposure value leaves its cell blank; the name and identifier columns
                    ' are still filled, with empty text for nulls.
                    If Not IsDBNull(LevStructuresRow("ControlledStructureExposureValue")) Then GridLevStructures.Rows(rowCounter).Cells("LevStructuresValue").Value = LevStructuresRow("ControlledStructureExposureValue")
                    GridLevStructures.Rows(rowCounter).Cells("LevStructuresEdit").Value = "EDIT"
                    GridLevStructures.Rows(rowCounter).Cells("LevStructuresDelete").Value = "DELETE"
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads investor groups from AIFInvestorGroups in record number order; the record number goes
    ''' into RiskGroupsID.
    ''' </summary>
    Private Sub ReloadRiskGroups()

        Try
            GridRiskGroups.Rows.Clear()

            Dim RiskGroupsTable As New DataTable
            Dim RiskGroupsAdapter As OleDbDataAdapter
            Dim RiskGroupsCommand As OleDbCommand
            Dim RiskGroupsRow As DataRow
            Dim rowCounter As Integer

            RiskGroupsCommand = New OleDbCommand("SELECT * FROM AIFInvestorGroups WHERE AIFcode = ? ORDER BY AIFRecordNumber", objConn)
            RiskGroupsCommand.Parameters.AddWithValue("@AIFcode", If(FundCode, String.Empty))
            RiskGroupsCommand.CommandType = CommandType.Text
            RiskGroupsAdapter = New OleDbDataAdapter(RiskGroupsCommand)
            RiskGroupsAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
            RiskGroupsAdapter.Fill(RiskGroupsTable)
            RiskGroupsCommand = Nothing
            If RiskGroupsTable.Rows.Count > 0 Then
                For Each RiskGroupsRow In RiskGroupsTable.Rows
                    rowCounter = 0
                    rowCounter = GridRiskGroups.RowCount
                    GridRiskGroups.Rows.Insert(rowCounter)
                    GridRiskGroups.Rows(rowCounter).Cells("RiskGroupsID").Value = RiskGroupsRow("AIFRecordNumber")
                    GridRiskGroups.Rows(rowCounter).Cells("RiskGroupsType").Value = RiskGroupsRow("InvestorGroupType").ToString.Trim
                    ' A null investor group rate leaves the rate cell blank, while the group type
                    ' is always set, as empty text when the type is null.
                    If Not IsDBNull(RiskGroupsRow("InvestorGroupRate")) Then GridRiskGroups.Rows(rowCounter).Cells("RiskGroupsRate").Value = RiskGroupsRow("InvestorGroupRate")
                    GridRiskGroups.Rows(rowCounter).Cells("RiskGroupsEdit").Value = "EDIT"
                    GridRiskGroups.Rows(rowCounter).Cells("RiskGroupsDelete").Value = "DELETE"
                Next
            End If

        Catch ex As Exception
            ' As in the other reloads, the message box is the only error handling, so a caller
            ' cannot tell whether the grid was fully loaded.
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

End Class
