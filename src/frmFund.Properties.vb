' Shows and edits one fund, with the constructor's order of assignments driving the setup.
' FundCode is stored first, then NewRecord, then ReportingPeriodType. For an existing fund, the
' NewRecord setter puts FundCode into txtCode, locks that box and calls LoadDataFund. The
' AIFContentType and ReportingPeriodType setters change the user interface directly: the first
' toggles tab pages 5 to 11 in fixed patterns, and the second shows the period type in lblRPT and
' enables groups of period text boxes. Closing the form in any way sets DialogResult to OK.
Partial Public Class frmFund
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Defaults to True, so until the setter is called with False, txtCode stays editable and no
    ''' fund data is loaded.
    ''' </summary>
    Private LNewRecord As Boolean = True
    Public Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(ByVal value As Boolean)
            LNewRecord = value
            ' Only the False case does any work, and setting True later does not turn off ReadOnly
            ' or clear what LoadDataFund filled in.
            If Not (NewRecord) Then
                ' This reads FundCode, so FundCode has to be assigned before NewRecord is set to
                ' False.
                txtCode.Text = FundCode
                txtCode.ReadOnly = True
                ' Runs after txtCode already holds FundCode.
                LoadDataFund()
            End If
        End Set
    End Property
    ''' <summary>
    ''' The default of 0 matches no Case below, so the tab pages keep their designer state until a
    ''' value from 1 to 5 is assigned.
    ''' </summary>
    Private LAIFContentType As Integer = 0
    Public Property AIFContentType() As Integer
        Get
            Return LAIFContentType
        End Get
        Set(ByVal value As Integer)
            LAIFContentType = value
            ' Pages 0 to 4 are never touched, and any value outside 1 to 5 leaves pages 5 to 11 as
            ' the previous assignment set them. For example, 2 followed by 9 still leaves page 11
            ' disabled and pages 5 to 10 enabled. Indexing up to 11 needs at least twelve tab
            ' pages.
            Select Case AIFContentType
                Case 1, 3 '' ipotzw OK
                    TabControl1.TabPages(11).Enabled = False
                    TabControl1.TabPages(10).Enabled = False
                    TabControl1.TabPages(9).Enabled = False
                    TabControl1.TabPages(8).Enabled = False
                    TabControl1.TabPages(7).Enabled = False
                    TabControl1.TabPages(6).Enabled = False
                    TabControl1.TabPages(5).Enabled = False
                Case 2
                    TabControl1.TabPages(11).Enabled = False
                    TabControl1.TabPages(10).Enabled = True
                    TabControl1.TabPages(9).Enabled = True
                    TabControl1.TabPages(8).Enabled = True
                    TabControl1.TabPages(7).Enabled = True
                    TabControl1.TabPages(6).Enabled = True
                    TabControl1.TabPages(5).Enabled = True
                Case 4
                    TabControl1.TabPages(11).Enabled = True
                    TabControl1.TabPages(10).Enabled = True
                    TabControl1.TabPages(9).Enabled = True
                    TabControl1.TabPages(8).Enabled = True
                    TabControl1.TabPages(7).Enabled = True
                    TabControl1.TabPages(6).Enabled = True
                    TabControl1.TabPages(5).Enabled = True
                Case 5
                    TabControl1.TabPages(11).Enabled = True
                    TabControl1.TabPages(10).Enabled = True
                    TabControl1.TabPages(9).Enabled = False
                    TabControl1.TabPages(8).Enabled = False
                    TabControl1.TabPages(7).Enabled = False
                    TabControl1.TabPages(6).Enabled = False
                    TabControl1.TabPages(5).Enabled = False
            End Select
        End Set
    End Property
    ''' <summary>
    ''' The empty default matches none of the period codes below, so no period boxes are enabled by
    ''' this field alone.
    ''' </summary>
    Private LReportingPeriodType As String = ""
    Public Property ReportingPeriodType() As String
        Get
            Return LReportingPeriodType
        End Get
        Set(ByVal value As String)
            LReportingPeriodType = value
            lblRPT.Text = ReportingPeriodType
            ' The four blocks only ever enable boxes, so repeated assignments add up: Q1 followed
            ' by Q2 leaves both the first and second groups enabled. Each block covers fifteen
            ' boxes. Y1 matches all four blocks and enables sixty boxes, H1 the first two, X1 the
            ' first three, X2 the last three, and H2 the last two.
            If ReportingPeriodType = "Q1" Or ReportingPeriodType = "H1" Or ReportingPeriodType = "Y1" Or ReportingPeriodType = "X1" Then
                TextBox94.Enabled = True
                TextBox93.Enabled = True
                TextBox92.Enabled = True
                TextBox106.Enabled = True
                TextBox105.Enabled = True
                TextBox104.Enabled = True
                TextBox118.Enabled = True
                TextBox117.Enabled = True
                TextBox116.Enabled = True
                TextBox130.Enabled = True
                TextBox129.Enabled = True
                TextBox128.Enabled = True
                TextBox142.Enabled = True
                TextBox141.Enabled = True
                TextBox140.Enabled = True
            End If
            ' Second group, reached by Q2, H1, Y1, X1 and X2.
            If ReportingPeriodType = "Q2" Or ReportingPeriodType = "H1" Or ReportingPeriodType = "Y1" Or ReportingPeriodType = "X1" Or ReportingPeriodType = "X2" Then
                TextBox91.Enabled = True
                TextBox90.Enabled = True
                TextBox89.Enabled = True
                TextBox103.Enabled = True
                TextBox102.Enabled = True
                TextBox101.Enabled = True
                TextBox115.Enabled = True
                TextBox114.Enabled = True
                TextBox113.Enabled = True
                TextBox127.Enabled = True
                TextBox126.Enabled = True
                TextBox125.Enabled = True
                TextBox139.Enabled = True
                TextBox138.Enabled = True
                TextBox137.Enabled = True
            End If
            ' Third group, reached by Q3, H2, Y1, X1 and X2.
            If ReportingPeriodType = "Q3" Or ReportingPeriodType = "H2" Or ReportingPeriodType = "Y1" Or ReportingPeriodType = "X1" Or ReportingPeriodType = "X2" Then
                TextBox88.Enabled = True
                TextBox87.Enabled = True
                TextBox86.Enabled = True
                TextBox100.Enabled = True
                TextBox99.Enabled = True
                TextBox98.Enabled = True
                TextBox112.Enabled = True
                TextBox111.Enabled = True
                TextBox110.Enabled = True
                TextBox124.Enabled = True
                TextBox123.Enabled = True
                TextBox122.Enabled = True
                TextBox136.Enabled = True
                TextBox135.Enabled = True
                TextBox134.Enabled = True
            End If
            ' Fourth group, reached by Q4, H2, Y1 and X2.
            If ReportingPeriodType = "Q4" Or ReportingPeriodType = "H2" Or ReportingPeriodType = "Y1" Or ReportingPeriodType = "X2" Then
                TextBox85.Enabled = True
                TextBox84.Enabled = True
                TextBox83.Enabled = True
                TextBox97.Enabled = True
                TextBox96.Enabled = True
                TextBox95.Enabled = True
                TextBox109.Enabled = True
                TextBox108.Enabled = True
                TextBox107.Enabled = True
                TextBox121.Enabled = True
                TextBox120.Enabled = True
                TextBox119.Enabled = True
                TextBox133.Enabled = True
                TextBox132.Enabled = True
                TextBox131.Enabled = True
            End If

        End Set
    End Property
    ''' <summary>
    ''' Read by the NewRecord setter, so it must hold the code before NewRecord is set to False.
    ''' </summary>
    Private FundCode As String = ""

    Public Sub New(ByVal NewEntry As Boolean, ByVal NewCode As String, ByVal PeriodType As String)

        ' This call is required by the designer.
        InitializeComponent()
        ' Assigned before NewRecord, whose setter copies FundCode into txtCode and loads the fund
        ' data for an existing entry.
        FundCode = NewCode
        ' Add any initialization after the InitializeComponent() call.
        NewRecord = NewEntry
        ' Set after NewRecord, so for an existing fund the period boxes are enabled after
        ' LoadDataFund has run.
        ReportingPeriodType = PeriodType
        ' Assigned last in the constructor, after any loading done for an existing fund.
        TextBox155.Text = AIFMcode '' In new versions of System the AIFM code is the original principal code
    End Sub

    ''' <summary>
    ''' The main window reloads its funds list only when ShowDialog returns OK, so closing the fund
    ''' window always returns OK.
    ''' </summary>
    Private Sub frmFund_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
