' Lets the user add or edit one row of AIFAssetTypeTurnover for a fund. The constructor stores the
' record number and fund code and then sets the mode. The OK handler validates the sub asset type,
' the market value and, for derivative types, the notional value. It then runs an INSERT or an
' UPDATE over objConn.
Imports System.Data.OleDb
Public Class frmIndAssetTurn

    ''' <summary>
    ''' Defaults to insert mode until the constructor assigns NewEntry.
    ''' </summary>
    Dim LNewRecord As Boolean = True
    Dim RecordID As Integer
    Dim FundCode As String
    Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(ByVal Value As Boolean)
            LNewRecord = Value
            ' Only edit mode shows the record number in Label1; in insert mode the label keeps its
            ' designer text.
            If Not (NewRecord) Then
                Label1.Text = RecordID
            End If
        End Set
    End Property

    Public Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        RecordID = NewID
        FundCode = NewCode
        ' Must run after RecordID is set, because the setter shows it in Label1 when editing.
        NewRecord = NewEntry

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim LAssetType As String = ""
            Dim LMarketValue As Double = 0
            Dim LNotionalValue As Double = 0

            ' The first 11 characters are taken as the type code, so an entry such as "DER_EQD_EQD
            ' something" is stored as "DER_EQD_EQD".
            If ComboBox1.Text.Trim.Length < 11 Then
                MsgBox("You have to specify the Sub Asset Type.", MsgBoxStyle.Critical)
                Exit Sub
            Else
                LAssetType = ComboBox1.Text.Substring(0, 11)
            End If

            If TextBox2.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Market Value.", MsgBoxStyle.Critical)
                Exit Sub
            Else
                If IsNumeric(TextBox2.Text.Trim) Then
                    ' CLng rounds to a whole number using banker's rounding, so "1234.5" becomes
                    ' 1234 and "1235.5" becomes 1236, and "\ 1" leaves that integer unchanged.
                    LMarketValue = CLng(CDbl(TextBox2.Text.Trim)) \ 1
                Else
                    MsgBox("You have to specify the Market Value.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            ' The notional value is required only for these eight derivative codes; every other
            ' type keeps a notional value of 0.
            If LAssetType = "DER_EQD_EQD" Or LAssetType = "DER_FID_FID" Or LAssetType = "DER_CDS_CDS" Or LAssetType = "DER_FEX_INV" _
                Or LAssetType = "DER_FEX_HED" Or LAssetType = "DER_IRD_IRD" Or LAssetType = "DER_CTY_CTY" Or LAssetType = "DER_OTH_OTH" Then
                If TextBox1.Text.Trim.Length = 0 Then
                    MsgBox("You have to specify the Notional Value.", MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    If IsNumeric(TextBox1.Text.Trim) Then
                        LNotionalValue = CLng(CDbl(TextBox1.Text.Trim)) \ 1
                    Else
                        MsgBox("You have to specify the Notional Value.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If
            End If
            'add it to the DB.
            Try
                Dim Str As String
                Dim Command As New OleDbCommand()
                Command.Connection = objConn
                ' OleDb binds parameters by position, not by name, so each AddWithValue order must
                ' match the order of the ? placeholders.
                If Not (NewRecord) Then
                    Str = "UPDATE AIFAssetTypeTurnover SET [TurnoverSubAssetType]=?,[MarketValue]=?,[NotionalValue]=?" _
                    + " WHERE AIFRecordNumber =? AND AIFcode=?;"
                    Command.Parameters.AddWithValue("@TurnoverSubAssetType", LAssetType)
                    Command.Parameters.AddWithValue("@MarketValue", LMarketValue)
                    Command.Parameters.AddWithValue("@NotionalValue", LNotionalValue)
                    Command.Parameters.AddWithValue("@AIFRecordNumber", RecordID)
                    ' A Nothing fund code is sent as an empty string.
                    Command.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                Else
                    ' The insert supplies no AIFRecordNumber value.
                    Str = "INSERT INTO AIFAssetTypeTurnover (AIFcode,TurnoverSubAssetType,MarketValue,NotionalValue) values " _
                        + "(?,?,?,?)"
                    Command.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                    Command.Parameters.AddWithValue("@TurnoverSubAssetType", LAssetType)
                    Command.Parameters.AddWithValue("@MarketValue", LMarketValue)
                    Command.Parameters.AddWithValue("@NotionalValue", LNotionalValue)
                End If

                Command.CommandText = Str
                Command.ExecuteNonQuery()

                ' The dialog result is set before closing so the caller can tell the save
                ' succeeded.
                DialogResult = Windows.Forms.DialogResult.OK

                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
                Me.Close()

            Catch ex As Exception
                ' Database errors leave the form open with its entries intact, so the user can
                ' correct them and retry.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
