' Validates a sub asset type and exposure values typed into the dialog, then inserts or updates
' one row of AIFAssetTypeExposures through the shared connection objConn. The constructor fixes
' the record number, fund code and insert or edit mode. The OK handler picks which values to
' require from the first 12 characters of the combo text. It then builds a positional OleDb
' command and closes with DialogResult OK on success.
Option Explicit On
Imports System.Data.OleDb

Public Class frmIndAssetExp

    ''' <summary>
    ''' Defaults to True, so the form is in insert mode until the setter says otherwise.
    ''' </summary>
    Dim LNewRecord As Boolean = True

    Dim RecordID As Integer
    Dim FundCode As String

    ''' <summary>
    ''' In edit mode the setter shows RecordID in Label1. Reading NewRecord there returns the value
    ''' just stored.
    ''' </summary>
    Property NewRecord() As Boolean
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


    Public Sub New(ByVal NewEntry As Boolean, ByVal NewID As Integer, ByVal NewCode As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        RecordID = NewID
        FundCode = NewCode
        ' RecordID must be set before NewRecord, because the setter copies it into Label1 when
        ' editing an existing entry.
        NewRecord = NewEntry

    End Sub

    ''' <summary>
    ''' Each validation failure shows a message and exits, leaving the form open for correction.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try

            Dim Command As OleDbCommand
            Dim Command_Text As String

            Dim LSubAssetType As String = ""
            Dim LGrossValue As Double = 0
            Dim LLongVAlue As Double = 0
            Dim LShortValue As Double = 0

            If ComboBox1.Text.Trim.Length < 12 Then
                MsgBox("You have to specify the Sub Asset Type.", MsgBoxStyle.Critical)
                Exit Sub
            Else
                ' The first 12 characters of the combo text are taken as the sub asset type code.
                LSubAssetType = ComboBox1.Text.Substring(0, 12)
                ' These three codes require only Gross Value. Any other code requires Long and
                ' Short Value. Values not required stay 0 and are still written to the row.
                If LSubAssetType = "DER_FEX_INVT" Or LSubAssetType = "DER_FEX_HEDG" Or LSubAssetType = "DER_IRD_INTR" Then
                    If TextBox2.Text.Trim.Length = 0 Then
                        MsgBox("You have to specify the Gross Value.", MsgBoxStyle.Critical)
                        Exit Sub
                    ElseIf IsNumeric(TextBox2.Text.Trim) Then
                        ' CLng rounds to a whole number, so "1234.6" is stored as 1235. Dividing
                        ' by 1 turns it back into a Double.
                        LGrossValue = CLng(CDbl(TextBox2.Text.Trim)) / 1
                    Else
                        MsgBox("You have to specify the Gross Value.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                Else
                    ' Both Long and Short are checked for emptiness before either is parsed. The
                    ' Short value is parsed separately below.
                    If TextBox1.Text.Trim.Length = 0 Then
                        MsgBox("You have to specify the Long Value.", MsgBoxStyle.Critical)
                        Exit Sub
                    ElseIf TextBox3.Text.Trim.Length = 0 Then
                        MsgBox("You have to specify the Short Value.", MsgBoxStyle.Critical)
                        Exit Sub
                    ElseIf IsNumeric(TextBox1.Text.Trim) Then
                        LLongVAlue = CLng(CDbl(TextBox1.Text.Trim)) / 1
                    Else
                        MsgBox("You have to specify the Long Value.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    If IsNumeric(TextBox3.Text.Trim) Then
                        LShortValue = CLng(CDbl(TextBox3.Text.Trim)) / 1
                    Else
                        MsgBox("You have to specify the Short Value.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                End If
            End If


            Try
                If NewRecord = False Then

                    Command_Text = "UPDATE AIFAssetTypeExposures SET [SubAssetType]=?,[GrossValue]=?,[LongValue]=?,[ShortValue]=? WHERE AIFRecordNumber =? AND AIFcode=?;"

                Else


                    Command_Text = "INSERT INTO AIFAssetTypeExposures (AIFcode,SubAssetType,GrossValue,LongValue,ShortValue) values (?,?,?,?,?)"


                End If

                ' OleDb binds parameters by position, not name. The AddWithValue order must match
                ' the ? order: in UPDATE the values come first, then record number and fund code,
                ' while INSERT puts the fund code first.
                Command = New OleDbCommand(Command_Text, objConn)
                If NewRecord = False Then
                    Command.Parameters.AddWithValue("@SubAssetType", LSubAssetType)
                    Command.Parameters.AddWithValue("@GrossValue", LGrossValue)
                    Command.Parameters.AddWithValue("@LongValue", LLongVAlue)
                    Command.Parameters.AddWithValue("@ShortValue", LShortValue)
                    Command.Parameters.AddWithValue("@AIFRecordNumber", RecordID)
                    ' A Nothing fund code is sent as an empty string.
                    Command.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                Else
                    Command.Parameters.AddWithValue("@AIFcode", If(FundCode, ""))
                    Command.Parameters.AddWithValue("@SubAssetType", LSubAssetType)
                    Command.Parameters.AddWithValue("@GrossValue", LGrossValue)
                    Command.Parameters.AddWithValue("@LongValue", LLongVAlue)
                    Command.Parameters.AddWithValue("@ShortValue", LShortValue)
                End If
                Command.ExecuteNonQuery()

                ' DialogResult is set before closing so the caller sees OK. If the query throws,
                ' the catch below shows the error, and the form stays open with DialogResult
                ' unchanged.
                Me.DialogResult = Windows.Forms.DialogResult.OK

                MsgBox("Database succesfully updated.", MsgBoxStyle.Information)

                Me.Close()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error updating database.")
            End Try


        Catch ex As Exception
            ' Catches anything raised outside the inner database block.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
