Imports System.Data.OleDb
Public Class frmRiskGroups
    Dim LNewRecord As Boolean = True
    Dim RecordID As Integer
    Dim FundCode As String


    Public Property NewRecord() As Boolean
        Get
            Return LNewRecord
        End Get
        Set(ByVal Value As Boolean)
            LNewRecord = Value

            If NewRecord = False Then
                Label1.Text = RecordID
            End If
        End Set
    End Property

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            'first check if all fields are valid

            If ComboBox4.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Investor Group Type.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If TextBox3.Text.Trim.Length = 0 Then
                MsgBox("You have to specify the Rate.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' The stored type is the code before the first space, so "HHLD for Households" gives
            ' "HHLD"; a bare code, as the grid's EDIT passes it, is kept whole.
            Dim LInvestorGroupType As String = ComboBox4.Text.Trim
            Dim firstSpace As Integer = InStr(LInvestorGroupType, " ")
            If firstSpace > 1 Then
                LInvestorGroupType = LInvestorGroupType.Substring(0, firstSpace - 1)
            End If
            Select Case LInvestorGroupType
                Case "NFCO", "BANK", "INSC", "OFIC", "PFND", "GENG", "OCIU", "HHLD", "UNKN", "NONE"
                Case Else
                    MsgBox("You have to select the Investor Group Type.", MsgBoxStyle.Critical)
                    Exit Sub
            End Select


            Try

                Dim sql As String = ""

                Dim LInvestorGroupRate As Double

                ' The rate is stored as a number; the AIF file writes it with a decimal point.
                If IsNumeric(TextBox3.Text.Trim) Then
                    LInvestorGroupRate = CDbl(TextBox3.Text.Trim)
                Else
                    MsgBox("You have to specify the Rate.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                ' An edit matches the row by both record number and fund code.
                If NewRecord = False Then

                    sql = "UPDATE AIFInvestorGroups SET [InvestorGroupType]=?" _
                        & ",[InvestorGroupRate]=?" _
                        & " WHERE AIFRecordNumber =? AND AIFcode=?;"

                Else
                    sql = "INSERT INTO AIFInvestorGroups (AIFcode,InvestorGroupType,InvestorGroupRate) values (?,?,?)"

                End If

                Dim sqlcmd As OleDbCommand = New OleDbCommand(sql, objConn)
                ' OLE DB binds parameters by position, so each AddWithValue order must match the ?
                ' order in its statement. The insert takes the fund code first, the update last.
                If NewRecord = False Then
                    sqlcmd.Parameters.AddWithValue("?", LInvestorGroupType)
                    sqlcmd.Parameters.AddWithValue("?", LInvestorGroupRate)
                    sqlcmd.Parameters.AddWithValue("?", RecordID)
                    sqlcmd.Parameters.AddWithValue("?", If(FundCode, ""))
                Else
                    sqlcmd.Parameters.AddWithValue("?", If(FundCode, ""))
                    sqlcmd.Parameters.AddWithValue("?", LInvestorGroupType)
                    sqlcmd.Parameters.AddWithValue("?", LInvestorGroupRate)
                End If
                sqlcmd.ExecuteNonQuery()
                ' Set before Close so the caller that opened the dialog receives OK.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)
                Me.Close()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        RecordID = NewID
        FundCode = NewCode

        ' Set last: the setter copies RecordID into Label1. On edit the caller fills
        ' ComboBox4 and TextBox3 from the grid.
        NewRecord = NewEntry

    End Sub

End Class
