' Loads reference data from the OleDb connection objConn into three grids: assumptions, funds and
' the five principal markets. Each Reload method clears its grid and runs a plain SELECT into a
' DataTable. It then appends grid rows from the records and puts EDIT and DELETE captions in the
' button columns. Load errors are shown in a message box, not thrown to the caller. The form
' closes the database when it closes.
Imports AIFMD.ModAIFMD
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class frmAIFM
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtWebpageGroup As System.Windows.Forms.TextBox
    Friend WithEvents txtWebpage As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents DtPicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTradeName As System.Windows.Forms.TextBox
    Friend WithEvents txtRegNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtPostalAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtCentralAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtRegAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtTelephone As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AIFMCancelFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateAIFCancelFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstRanking As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InstType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InstValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InstEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents InstDelete As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' ReloadMarkets looks up cells by the names MkRanking, MkType, MkCode, MkValue, MkEdit and
    ''' MkDelete, so these columns' Name properties must keep those exact names.
    ''' </summary>
    Friend WithEvents MkRanking As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MkType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MkCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MkValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MkEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents MkDelete As System.Windows.Forms.DataGridViewButtonColumn

    ''' <summary>
    ''' Public so that other code can read or set validation results; each starts with no error and
    ''' an empty message.
    ''' </summary>
    Public FirmValidErrorMessage As String = ""
    Public ValidError As Boolean = False
    Public ValidErrorMessage As String = ""

    Private Sub frmAIFM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Errors while closing the database are ignored, so a failure there never stops the form
        ' from closing.
        On Error Resume Next
        CloseDatabase()
    End Sub

    Private Sub frmAIFM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter moves focus to the next control in tab order instead of going to the focused
        ' control. It wraps from the last control to the first and skips controls that are not tab
        ' stops.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ' Marking the key as handled keeps the control that lost focus from also acting on
            ' Enter.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first, because every grid and control used below is created
    ''' there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ReloadAssumptions()

        Dim oDS As OleDbDataAdapter
        Dim oDT As DataTable
        Dim ocmd As OleDbCommand
        Dim orow As DataRow

        Try

            ' Clearing first lets this be called again after an edit without duplicating rows.
            Me.GridAssumptions.Rows.Clear()

            oDT = New DataTable
            ' Ascending QuestionNumber order is the order shown, because each record is appended
            ' to the end of the grid.
            ocmd = New OleDbCommand("SELECT * FROM AIFMAssumptions ORDER BY QuestionNumber", objConn)
            ocmd.CommandType = CommandType.Text
            oDS = New OleDbDataAdapter(ocmd)
            ' AddWithKey also brings the table's primary key into the DataTable.
            oDS.MissingSchemaAction = MissingSchemaAction.AddWithKey
            oDS.Fill(oDT)
            ocmd = Nothing
            If oDT.Rows.Count > 0 Then
                For Each orow In oDT.Rows
                    Dim intRW As Integer = 0
                    intRW = GridAssumptions.RowCount
                    ' Inserting at RowCount appends, so the grid rows match the query order.
                    GridAssumptions.Rows.Insert(intRW)
                    ' The question number is stored as read, while the description is trimmed. A
                    ' DBNull description becomes an empty string through ToString.
                    GridAssumptions.Rows(intRW).Cells("AssQuestion").Value = orow.Item("QuestionNumber")
                    GridAssumptions.Rows(intRW).Cells("AssDescription").Value = orow.Item("AssumptionDescription").ToString.Trim
                    ' These captions label the button columns that the user clicks to edit or
                    ' delete the row.
                    GridAssumptions.Rows(intRW).Cells("AssEdit").Value = "EDIT"
                    GridAssumptions.Rows(intRW).Cells("AssDelete").Value = "DELETE"
                Next
            End If

        Catch ex As Exception
            ' A failure part way through leaves the rows added so far in the grid and only shows
            ' the message.
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub ReloadFunds()

        Dim oDS As OleDbDataAdapter
        Dim oDT As DataTable
        Dim ocmd As OleDbCommand
        Dim orow As DataRow

        Try

            ' Same clear-then-refill pattern as ReloadAssumptions, so repeated calls do not stack
            ' rows.
            Me.GridFunds.Rows.Clear()

            oDT = New DataTable
            ' Funds are listed in AIFcode order; with no records the grid is simply left empty.
            ocmd = New OleDbCommand("SELECT * FROM AIFs ORDER BY AIFcode", objConn)
            ocmd.CommandType = CommandType.Text
            oDS = New OleDbDataAdapter(ocmd)
            oDS.MissingSchemaAction = MissingSchemaAction.AddWithKey
            oDS.Fill(oDT)
            ocmd = Nothing
            If oDT.Rows.Count > 0 Then
                For Each orow In oDT.Rows
                    Dim intRW As Integer = 0
                    intRW = GridFunds.RowCount
                    GridFunds.Rows.Insert(intRW)
                    ' Both code and name are trimmed, so padded database values show without
                    ' trailing spaces.
                    GridFunds.Rows(intRW).Cells("FndCode").Value = orow.Item("AIFcode").ToString.Trim
                    GridFunds.Rows(intRW).Cells("FndName").Value = orow.Item("AIFName").ToString.Trim
                    GridFunds.Rows(intRW).Cells("FndEdit").Value = "EDIT"
                    GridFunds.Rows(intRW).Cells("FndDelete").Value = "DELETE"

                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub ReloadMarkets()

        Dim oDS As OleDbDataAdapter
        Dim oDT As DataTable
        Dim ocmd As OleDbCommand
        Dim orow As DataRow

        Try

            Me.GridMarkets.Rows.Clear()

            oDT = New DataTable
            ' No ORDER BY: the markets come from whichever AIFM record the provider returns first.
            ocmd = New OleDbCommand("SELECT * FROM AIFM", objConn)
            ocmd.CommandType = CommandType.Text
            oDS = New OleDbDataAdapter(ocmd)
            oDS.MissingSchemaAction = MissingSchemaAction.AddWithKey
            oDS.Fill(oDT)
            ocmd = Nothing

            ' With no AIFM record the grid stays empty, with not even the five ranking rows.
            If oDT.Rows.Count > 0 Then
                For Each orow In oDT.Rows

                    'First Market
                    Dim intRW As Integer = 0
                    intRW = GridMarkets.RowCount
                    GridMarkets.Rows.Insert(intRW)
                    ' Each of the five numbered column sets becomes one grid row, and its ranking
                    ' is the set's number. The row is added even when that market is empty, so the
                    ' grid always shows rankings 1 to 5 for the record read.
                    GridMarkets.Rows(intRW).Cells("MkRanking").Value = 1
                    ' The type must be neither DBNull nor blank after trimming before type, code
                    ' or value are shown. Otherwise the row holds only its ranking and the EDIT
                    ' and DELETE captions.
                    If Not IsDBNull(orow.Item("AIFMFivePrincipalMarketMarketCodeType1")) Then
                        If orow.Item("AIFMFivePrincipalMarketMarketCodeType1").ToString.Trim.Length > 0 Then
                            GridMarkets.Rows(intRW).Cells("MkType").Value = orow.Item("AIFMFivePrincipalMarketMarketCodeType1").ToString.Trim
                            ' The market code is shown only when the trimmed type is exactly
                            ' "MIC". The comparison is case-sensitive. Any other non-blank type
                            ' shows its type and value with the code cell left empty.
                            If orow.Item("AIFMFivePrincipalMarketMarketCodeType1").ToString.Trim = "MIC" Then
                                GridMarkets.Rows(intRW).Cells("MkCode").Value = orow.Item("AIFMFivePrincipalMarketMarketCode1").ToString.Trim
                            End If
                            ' The value is copied unchanged, so a DBNull amount shows as an empty
                            ' cell.
                            GridMarkets.Rows(intRW).Cells("MkValue").Value = orow.Item("AIFMFivePrincipalMarketAggregatedValueAmount1")
                        End If
                    End If
                    GridMarkets.Rows(intRW).Cells("MkEdit").Value = "EDIT"
                    GridMarkets.Rows(intRW).Cells("MkDelete").Value = "DELETE"

                    'Second Market
                    intRW = GridMarkets.RowCount
                    GridMarkets.Rows.Insert(intRW)
                    ' Second set, handled exactly like the first: numbered columns ending in 2,
                    ' ranking 2.
                    GridMarkets.Rows(intRW).Cells("MkRanking").Value = 2
                    If Not IsDBNull(orow.Item("AIFMFivePrincipalMarketMarketCodeType2")) Then
                        If orow.Item("AIFMFivePrincipalMarketMarketCodeType2").ToString.Trim.Length > 0 Then
                            GridMarkets.Rows(intRW).Cells("MkType").Value = orow.Item("AIFMFivePrincipalMarketMarketCodeType2").ToString.Trim
                            If orow.Item("AIFMFivePrincipalMarketMarketCodeType2").ToString.Trim = "MIC" Then
                                GridMarkets.Rows(intRW).Cells("MkCode").Value = orow.Item("AIFMFivePrincipalMarketMarketCode2").ToString.Trim
                            End If
                            GridMarkets.Rows(intRW).Cells("MkValue").Value = orow.Item("AIFMFivePrincipalMarketAggregatedValueAmount2")
                        End If
                    End If
                    GridMarkets.Rows(intRW).Cells("MkEdit").Value = "EDIT"
                    GridMarkets.Rows(intRW).Cells("MkDelete").Value = "DELETE"

                    'Third Market
                    intRW = GridMarkets.RowCount
                    GridMarkets.Rows.Insert(intRW)
                    ' Third set, numbered columns ending in 3, same type and MIC rules.
                    GridMarkets.Rows(intRW).Cells("MkRanking").Value = 3
                    If Not IsDBNull(orow.Item("AIFMFivePrincipalMarketMarketCodeType3")) Then
                        If orow.Item("AIFMFivePrincipalMarketMarketCodeType3").ToString.Trim.Length > 0 Then
                            GridMarkets.Rows(intRW).Cells("MkType").Value = orow.Item("AIFMFivePrincipalMarketMarketCodeType3").ToString.Trim
                            If orow.Item("AIFMFivePrincipalMarketMarketCodeType3").ToString.Trim = "MIC" Then
                                GridMarkets.Rows(intRW).Cells("MkCode").Value = orow.Item("AIFMFivePrincipalMarketMarketCode3").ToString.Trim
                            End If
                            GridMarkets.Rows(intRW).Cells("MkValue").Value = orow.Item("AIFMFivePrincipalMarketAggregatedValueAmount3")
                        End If
                    End If
                    GridMarkets.Rows(intRW).Cells("MkEdit").Value = "EDIT"
                    GridMarkets.Rows(intRW).Cells("MkDelete").Value = "DELETE"

                    'Fourth Market
                    intRW = GridMarkets.RowCount
                    GridMarkets.Rows.Insert(intRW)
                    ' Fourth set, numbered columns ending in 4, same rules.
                    GridMarkets.Rows(intRW).Cells("MkRanking").Value = 4
                    If Not IsDBNull(orow.Item("AIFMFivePrincipalMarketMarketCodeType4")) Then
                        If orow.Item("AIFMFivePrincipalMarketMarketCodeType4").ToString.Trim.Length > 0 Then
                            GridMarkets.Rows(intRW).Cells("MkType").Value = orow.Item("AIFMFivePrincipalMarketMarketCodeType4").ToString.Trim
                            If orow.Item("AIFMFivePrincipalMarketMarketCodeType4").ToString.Trim = "MIC" Then
                                GridMarkets.Rows(intRW).Cells("MkCode").Value = orow.Item("AIFMFivePrincipalMarketMarketCode4").ToString.Trim
                            End If
                            GridMarkets.Rows(intRW).Cells("MkValue").Value = orow.Item("AIFMFivePrincipalMarketAggregatedValueAmount4")
                        End If
                    End If
                    GridMarkets.Rows(intRW).Cells("MkEdit").Value = "EDIT"
                    GridMarkets.Rows(intRW).Cells("MkDelete").Value = "DELETE"

                    'Fifth Market
                    intRW = GridMarkets.RowCount
                    GridMarkets.Rows.Insert(intRW)
                    ' Fifth set, numbered columns ending in 5. With ranking 5 written, the grid
                    ' holds five rows for the record.
                    GridMarkets.Rows(intRW).Cells("MkRanking").Value = 5
                    If Not IsDBNull(orow.Item("AIFMFivePrincipalMarketMarketCodeType5")) Then
                        If orow.Item("AIFMFivePrincipalMarketMarketCodeType5").ToString.Trim.Length > 0 Then
                            GridMarkets.Rows(intRW).Cells("MkType").Value = orow.Item("AIFMFivePrincipalMarketMarketCodeType5").ToString.Trim
                            If orow.Item("AIFMFivePrincipalMarketMarketCodeType5").ToString.Trim = "MIC" Then
                                GridMarkets.Rows(intRW).Cells("MkCode").Value = orow.Item("AIFMFivePrincipalMarketMarketCode5").ToString.Trim
                            End If
                            GridMarkets.Rows(intRW).Cells("MkValue").Value = orow.Item("AIFMFivePrincipalMarketAggregatedValueAmount5")
                        End If
                    End If
                    GridMarkets.Rows(intRW).Cells("MkEdit").Value = "EDIT"
                    GridMarkets.Rows(intRW).Cells("MkDelete").Value = "DELETE"

                    ' Leaving the loop here means only the first AIFM record is read. A second
                    ' record would otherwise add rankings 1 to 5 again below the first five.
                    Exit For
                Next
            End If

        Catch ex As Exception
            ' As in the other loaders, a failure leaves whatever market rows were already
            ' inserted.
            MsgBox(ex.Message)
        End Try
    End Sub


End Class
