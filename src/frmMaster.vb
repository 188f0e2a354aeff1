Imports System.Data.OleDb

''' <summary>
''' Dialog for one master AIF of a feeder fund (fields 42-44). It inserts or updates one row in
''' AIFMaster, keyed by MasterRecordNumber and the fund code.
''' </summary>
Public Class frmMaster
    Dim LNewRecord As Boolean = True
    Public Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(ByVal Value As Boolean)
            LNewRecord = Value
            If NewRecord = False Then
                Label1.Text = RecordID
                ' The grid's EDIT passes only the record number, so the row is read here.
                LoadMaster()
            End If
        End Set
    End Property
    Dim RecordID As Integer
    Dim FundCode As String
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim StringSQL As String

            Dim Name As String, Country As String, NationalCode As String

            ' The AIF file always writes the master's AIFName, so the name is required.
            If txtName.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Name.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            Name = txtName.Text.Trim
            Country = txtCountry.Text.Trim
            NationalCode = txtNationalCode.Text.Trim
            ' The member state is optional. When it is filled, the file writes it as a 2-letter
            ' country code together with the national code, so both must then be valid.
            If Country.Length > 0 Then
                If Country.Length <> 2 Then
                    MsgBox("The Reporting Member State is not valid. It should be 2 characters.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                If NationalCode.Length = 0 Then
                    MsgBox("You have to specify the National Code.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            Try
                Dim oSQLcmd As OleDbCommand
                ' OLE DB binds ? placeholders by position: the UPDATE takes the record number and
                ' fund code last, the INSERT takes the fund code first.
                If NewRecord = False Then
                    StringSQL = "UPDATE AIFMaster SET [MasterName]=?,[MasterReportingMemberState]=?,[MasterNationalCode]=? WHERE MasterRecordNumber =? AND AIFcode=?;"
                    oSQLcmd = New OleDbCommand(StringSQL, objConn)
                    oSQLcmd.Parameters.AddWithValue("?", Name)
                    oSQLcmd.Parameters.AddWithValue("?", Country)
                    oSQLcmd.Parameters.AddWithValue("?", NationalCode)
                    oSQLcmd.Parameters.AddWithValue("?", RecordID)
                    oSQLcmd.Parameters.AddWithValue("?", If(FundCode, ""))
                Else
                    StringSQL = "INSERT INTO AIFMaster (AIFcode,MasterName,MasterReportingMemberState,MasterNationalCode) values (?,?,?,?)"
                    oSQLcmd = New OleDbCommand(StringSQL, objConn)
                    oSQLcmd.Parameters.AddWithValue("?", If(FundCode, ""))
                    oSQLcmd.Parameters.AddWithValue("?", Name)
                    oSQLcmd.Parameters.AddWithValue("?", Country)
                    oSQLcmd.Parameters.AddWithValue("?", NationalCode)
                End If
                oSQLcmd.ExecuteNonQuery()
                ' Set before Close so the caller sees OK.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
                Me.Close()

            Catch exp As Exception
                MsgBox(exp.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the boxes from the master row being edited.
    ''' </summary>
    Private Sub LoadMaster()
        Try
            Dim dt As New DataTable
            Dim cmd As New OleDbCommand("SELECT * FROM AIFMaster WHERE MasterRecordNumber =? AND AIFcode =?", objConn)
            cmd.Parameters.AddWithValue("?", RecordID)
            cmd.Parameters.AddWithValue("?", If(FundCode, ""))
            cmd.CommandType = CommandType.Text
            Dim da As New OleDbDataAdapter(cmd)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(dt)

            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                txtName.Text = dr.Item("MasterName").ToString.Trim
                txtCountry.Text = dr.Item("MasterReportingMemberState").ToString.Trim
                txtNationalCode.Text = dr.Item("MasterNationalCode").ToString.Trim
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)
        InitializeComponent()
        RecordID = NewID
        FundCode = NewCode
        ' Set last: the NewRecord setter shows RecordID in Label1 and loads that row.
        NewRecord = NewEntry
    End Sub
End Class
