Imports System.Data.OleDb

''' <summary>
''' Dialog for one share class of a fund (fields 34-40). It inserts or updates one row in
''' AIFShareClass, keyed by ShareClassRecordNumber and the fund code.
''' </summary>
Public Class frmShareClass
    Dim LNewRecord As Boolean = True
    Public Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(ByVal Value As Boolean)
            LNewRecord = Value
            If NewRecord = False Then
                Label1.Text = ShareClassID
                ' The grid's EDIT passes only the record number, so the row is read here.
                LoadShareClass()
            End If
        End Set
    End Property
    Dim ShareClassID As Integer
    Dim FundCode As String
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim StringSQL As String

            Dim Name As String, NationalCode As String, ISIN As String, CUSIP As String, SEDOL As String, Ticker As String, RIC As String

            ' The AIF file always writes ShareClassName, so the name is required.
            If txtName.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Name.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            Name = txtName.Text.Trim
            NationalCode = txtNationalCode.Text.Trim
            ISIN = txtISIN.Text.Trim
            CUSIP = txtCUSIP.Text.Trim
            SEDOL = txtSEDOL.Text.Trim
            Ticker = txtTicker.Text.Trim
            RIC = txtRIC.Text.Trim
            ' Codes are optional and blank ones are left out of the file; a non-empty code must
            ' have its full length, as for the fund's own identifiers. Ticker and RIC have no check.
            If ISIN.Length > 0 AndAlso ISIN.Length <> 12 Then
                MsgBox("The ISIN code is not valid. It should be 12 characters.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If CUSIP.Length > 0 AndAlso CUSIP.Length <> 9 Then
                MsgBox("The CUSIP code is not valid. It should be 9 characters.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If SEDOL.Length > 0 AndAlso SEDOL.Length <> 7 Then
                MsgBox("The SEDOL code is not valid. It should be 7 characters.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Try
                Dim oSQLcmd As OleDbCommand
                ' OLE DB binds ? placeholders by position: the UPDATE takes the record number and
                ' fund code last, the INSERT takes the fund code first.
                If NewRecord = False Then
                    StringSQL = "UPDATE AIFShareClass SET [ShareClassName]=?,[ShareClassNationalCode]=?,[ShareClassIdentifierISIN]=?,[ShareClassIdentifierCUSIP]=?,[ShareClassIdentifierSEDOL]=?,[ShareClassIdentifierTicker]=?,[ShareClassIdentifierRIC]=? WHERE ShareClassRecordNumber =? AND AIFcode=?;"
                    oSQLcmd = New OleDbCommand(StringSQL, objConn)
                    oSQLcmd.Parameters.AddWithValue("?", Name)
                    oSQLcmd.Parameters.AddWithValue("?", NationalCode)
                    oSQLcmd.Parameters.AddWithValue("?", ISIN)
                    oSQLcmd.Parameters.AddWithValue("?", CUSIP)
                    oSQLcmd.Parameters.AddWithValue("?", SEDOL)
                    oSQLcmd.Parameters.AddWithValue("?", Ticker)
                    oSQLcmd.Parameters.AddWithValue("?", RIC)
                    oSQLcmd.Parameters.AddWithValue("?", ShareClassID)
                    oSQLcmd.Parameters.AddWithValue("?", If(FundCode, ""))
                Else
                    StringSQL = "INSERT INTO AIFShareClass (AIFcode,ShareClassName,ShareClassNationalCode,ShareClassIdentifierISIN,ShareClassIdentifierCUSIP,ShareClassIdentifierSEDOL,ShareClassIdentifierTicker,ShareClassIdentifierRIC) values (?,?,?,?,?,?,?,?)"
                    oSQLcmd = New OleDbCommand(StringSQL, objConn)
                    oSQLcmd.Parameters.AddWithValue("?", If(FundCode, ""))
                    oSQLcmd.Parameters.AddWithValue("?", Name)
                    oSQLcmd.Parameters.AddWithValue("?", NationalCode)
                    oSQLcmd.Parameters.AddWithValue("?", ISIN)
                    oSQLcmd.Parameters.AddWithValue("?", CUSIP)
                    oSQLcmd.Parameters.AddWithValue("?", SEDOL)
                    oSQLcmd.Parameters.AddWithValue("?", Ticker)
                    oSQLcmd.Parameters.AddWithValue("?", RIC)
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
    ''' Fills the boxes from the share class row being edited.
    ''' </summary>
    Private Sub LoadShareClass()
        Try
            Dim dt As New DataTable
            Dim cmd As New OleDbCommand("SELECT * FROM AIFShareClass WHERE ShareClassRecordNumber =? AND AIFcode =?", objConn)
            cmd.Parameters.AddWithValue("?", ShareClassID)
            cmd.Parameters.AddWithValue("?", If(FundCode, ""))
            cmd.CommandType = CommandType.Text
            Dim da As New OleDbDataAdapter(cmd)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(dt)

            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                txtName.Text = dr.Item("ShareClassName").ToString.Trim
                txtNationalCode.Text = dr.Item("ShareClassNationalCode").ToString.Trim
                txtISIN.Text = dr.Item("ShareClassIdentifierISIN").ToString.Trim
                txtCUSIP.Text = dr.Item("ShareClassIdentifierCUSIP").ToString.Trim
                txtSEDOL.Text = dr.Item("ShareClassIdentifierSEDOL").ToString.Trim
                txtTicker.Text = dr.Item("ShareClassIdentifierTicker").ToString.Trim
                txtRIC.Text = dr.Item("ShareClassIdentifierRIC").ToString.Trim
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)
        InitializeComponent()
        ShareClassID = NewID
        FundCode = NewCode
        ' Set last: the NewRecord setter shows ShareClassID in Label1 and loads that row.
        NewRecord = NewEntry
    End Sub
End Class
