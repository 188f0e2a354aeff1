Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user would: a fresh database made from AIFMD.sql, clicks on
''' buttons and grid cells, and a timer that answers each modal dialog while the code waits on it.
''' Every message box is answered with its first button (OK or Yes) and its text kept in Messages.
''' </summary>
Public Module Harness

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Steps As New Queue(Of Action(Of Form))
    Private ReadOnly Seen As New HashSet(Of Form)
    Private WithEvents Ticker As New Timer With {.Interval = 40}

    ''' <summary>Opens the main window as the program's start does; fresh makes a new database first.</summary>
    Public Function OpenMain(Optional ByVal fresh As Boolean = True) As frmAIFM
        CloseDatabase()
        If fresh Then
            File.Delete(Path.Combine(Application.StartupPath, "AIFMD.mdb"))
            For Each f In Directory.GetFiles(Application.StartupPath & "/ExportFiles", "*.xml")
                File.Delete(f)
            Next
        End If
        Messages.Clear()
        Steps.Clear()
        Ticker.Start()
        Dim main As New frmAIFM
        main.Show()
        Return main
    End Function

    ''' <summary>Fills the Header tab with a valid AIFM (code AIFM7, reporting code 4) and saves it.</summary>
    Public Sub SaveHeader(ByVal main As frmAIFM)
        main.DtPicker1.Value = New Date(2024, 1, 1)
        main.DtPicker3.Value = New Date(2024, 3, 31)
        main.ComboBox1.SelectedIndex = 0
        main.ComboBox2.Text = "2024"
        main.ComboBox16.SelectedIndex = 0
        main.ComboBox8.SelectedIndex = 0
        main.ComboBox6.SelectedIndex = 3
        main.TextBox1.Text = "CY"
        main.txtCode.Text = "AIFM7"
        main.txtName.Text = "Manager Ltd"
        Click(main.cmdOK2)
    End Sub

    ''' <summary>
    ''' Opens the fund window for a new fund as Add New does, fills its Header tab (content type as
    ''' given, reporting code 2) and saves it with Update. The AIFM header must be saved first.
    ''' </summary>
    Public Function NewFund(ByVal main As frmAIFM, ByVal code As String, Optional ByVal contentType As Integer = 2) As frmFund
        Dim fund As New frmFund(True, "XXX", main.ComboBox1.Text.Substring(0, 2))
        fund.Show()
        fund.DtPicker1.Value = New Date(2024, 1, 1)
        fund.DtPicker3.Value = New Date(2024, 3, 31)
        fund.DtPicker2.Value = New Date(2020, 5, 1)
        fund.ComboBox9.SelectedIndex = 0
        fund.ComboBox5.Text = "2024"
        fund.ComboBox16.SelectedIndex = 0
        fund.ComboBox8.SelectedIndex = contentType - 1
        fund.ComboBox6.SelectedIndex = 1
        fund.TextBox1.Text = "CY"
        fund.txtCode.Text = code
        fund.txtName.Text = "Fund " & code
        Click(fund.cmdOK)
        Return fund
    End Function

    ''' <summary>What to do, in order, with each form other than a message box that opens modally.</summary>
    Public Sub Answer(ByVal ParamArray actions() As Action(Of Form))
        For Each a In actions
            Steps.Enqueue(a)
        Next
    End Sub

    ''' <summary>Selects the tab pages that hold the control, so that it is shown.</summary>
    Private Sub SelectTabs(ByVal control As Control)
        Dim c As Control = control
        While c IsNot Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
            c = c.Parent
        End While
    End Sub

    ''' <summary>Selects the tab pages that hold the button, so that it can be clicked, and clicks it.</summary>
    Public Sub Click(ByVal button As Button)
        SelectTabs(button)
        button.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A left mouse button press on a grid cell as the grid receives a user's click: its tab pages
    ''' are selected, the cell is scrolled into view, and the grid's OnMouseDown gets the cell's place.
    ''' </summary>
    Public Sub ClickCell(ByVal grid As DataGridView, ByVal column As Integer, ByVal row As Integer)
        SelectTabs(grid)
        Application.DoEvents()
        If grid.GetCellDisplayRectangle(column, row, True).Width < grid.Columns(column).Width Then
            grid.FirstDisplayedScrollingColumnIndex = column
        End If
        If Not grid.Rows(row).Displayed Then grid.FirstDisplayedScrollingRowIndex = row
        Dim place As Rectangle = grid.GetCellDisplayRectangle(column, row, True)
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, place.X + place.Width \ 2, place.Y + place.Height \ 2, 0)
        GetType(DataGridView).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {args})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Reads the database through the program's own connection, with the OleDb types of the
    ''' connection's assembly: the stand-in's off Windows, System.Data's on Windows.
    ''' </summary>
    Public Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim types As Assembly = objConn.GetType().Assembly
        Dim cmd As Object = Activator.CreateInstance(types.GetType("System.Data.OleDb.OleDbCommand"), sql, objConn)
        For Each v In values
            cmd.Parameters.AddWithValue("?", v)
        Next
        Dim dt As New DataTable
        Activator.CreateInstance(types.GetType("System.Data.OleDb.OleDbDataAdapter"), cmd).Fill(dt)
        Return dt
    End Function

    Public Function Cells(ByVal grid As DataGridView, ByVal column As String) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(column).Value)).ToArray()
    End Function

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible OrElse Seen.Contains(f) Then Continue For
            Seen.Add(f)
            Dim dialog As Form = f
            ' Mono's finalizer of a form that still names its owner lays out the owner, long
            ' disposed by then, and ends the process: the dialog leaves its owner once closed.
            AddHandler f.FormClosed, Sub() dialog.Owner = Nothing
            ' Run outside the tick, so that a dialog that the step opens in turn is answered too.
            f.BeginInvoke(New Action(Sub() Handle(dialog)))
        Next
    End Sub

    Private Sub Handle(ByVal f As Form)
        Dim t As Type = f.GetType()
        If t.Name = "MessageBoxForm" Then
            Messages.Add(CStr(t.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
            Dim buttons = CType(t.GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Button())
            buttons.First(Function(b) b IsNot Nothing).PerformClick()
        ElseIf Steps.Count > 0 Then
            Try
                Steps.Dequeue()(f)
            Catch ex As Exception
                Messages.Add("Step failed: " & ex.ToString())
                f.Close()
            End Try
        Else
            Messages.Add("Unexpected dialog: " & t.Name)
            f.Close()
        End If
    End Sub

End Module
