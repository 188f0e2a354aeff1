' Writes an XML cancellation report that marks each row of the AIFs table as cancelled, validates
' it, and records the file number only on success. The method builds a numbered file name from the
' code textbox and ExportFileNumber, then writes one CancellationAIFRecordInfo element per row
' under a single root element. It closes the writer and stream before passing the name to
' FileValidation. ExportFileNumber is shared form state: it is incremented up front and
' decremented on every failure path, and the partial file is deleted whenever validation fails or
' an exception is caught inside the writing block.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports System.Xml

Partial Public Class frmAIFM
    Inherits System.Windows.Forms.Form

#Region "  Cancellation Doc Creation "

    Private Sub CreateXMLfileAIFcancel()

        Try
            ' A failure here is only reported; the FileStream below would then fail into the outer
            ' handler.
            If Not My.Computer.FileSystem.DirectoryExists(ApplicationDirectory + "\ExportFiles") Then
                MkDir(ApplicationDirectory + "\ExportFiles")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try

            ' Incremented first so the name uses the next number; a counter of 41 gives 000042.
            ExportFileNumber = ExportFileNumber + 1
            ' The code becomes part of a file name, so backslashes become hyphens: "AB\12" gives
            ' "AB-12".
            Dim AIFMcode As String = txtCode.Text.Trim.Replace("\", "-")
            ' With code "AB-12" and number 42 this yields "AB-12_DATAIF_CY_000042_" plus the
            ' two-digit year and ".xml".
            ExportFilename = AIFMcode + "_DATAIF_CY_" + Format(ExportFileNumber, "000000") + "_" + Format(Now, "yy") + ".xml"
            Dim fs As New FileStream(ApplicationDirectory + "\ExportFiles\" + ExportFilename, FileMode.Create)
            Dim w As XmlTextWriter = New XmlTextWriter(fs, System.Text.Encoding.UTF8)
            Try

                w.Formatting = Formatting.Indented
                w.WriteStartDocument()
                w.WriteComment("XML report created with CYSEC AIFMD Reporter v2")

                'root
                w.WriteStartElement("AIFReportingInfo")
                w.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                w.WriteAttributeString("xsi:noNamespaceSchemaLocation", "AIFMD_DATAIF_V1.2.xsd")
                w.WriteAttributeString("ReportingMemberState", "CY")
                ' Date and time are joined with "T" in ISO 8601 form.
                w.WriteAttributeString("CreationDateAndTime", Format(Now, "yyyy-MM-dd") + "T" + Format(Now, "HH:mm:ss"))
                w.WriteAttributeString("Version", "1.0")

                Dim strSQL As String = "SELECT * FROM AIFs ORDER BY AIFcode"
                Dim tblAIFs As New DataTable
                Dim objCmd As New OleDbCommand(strSQL, objConn)
                objCmd.CommandType = CommandType.Text
                Dim da As New OleDbDataAdapter(objCmd)
                da.MissingSchemaAction = MissingSchemaAction.AddWithKey
                da.Fill(tblAIFs)
                objCmd = Nothing
                ' With no rows the document holds only the root element and its attributes.
                If tblAIFs.Rows.Count > 0 Then
                    Dim r As DataRow
                    For Each r In tblAIFs.Rows

                        w.WriteStartElement("CancellationAIFRecordInfo")
                        w.WriteElementString("CancelledAIFNationalCode", r("AIFcode").ToString.Trim)
                        w.WriteElementString("CancelledAIFMNationalCode", txtCode.Text.Trim)
                        w.WriteElementString("CancelledReportingPeriodType", r("ReportingPeriodType").ToString.Trim)
                        ' CStr on a null year throws, which lands in the catch below and removes
                        ' the file.
                        w.WriteElementString("CancelledReportingPeriodYear", CStr(r("ReportingPeriodYear")))
                        w.WriteElementString("CancelledRecordFlag", "C")
                        'close Aif
                        w.WriteEndElement()
                    Next

                End If

                ' Closes the root element.
                w.WriteEndElement()

                w.Flush()
                w.Close()
                fs.Close()

                ' The file must be closed first so FileValidation can read it; a first character
                ' of "0" means success and the rest is the message.
                Dim ret As String = FileValidation(ExportFilename)
                If ret.Substring(0, 1) = "0" Then 'sucessful
                    ' The stored last file number advances only after validation passes.
                    Dim strSQLUpdate As String = "UPDATE AIFM SET [AIFMLastFileNo]=" + ExportFileNumber.ToString + ";"
                    Dim UpdCmd As New OleDbCommand(strSQLUpdate, objConn)
                    UpdCmd.ExecuteNonQuery()
                    MsgBox("Succesfully created file " + ExportFilename + ".", MsgBoxStyle.Information)
                    Me.Close()
                Else
                    MsgBox(ret.Substring(1), MsgBoxStyle.Critical)
                    Try
                        fs.Close()
                    Catch ex As Exception
                    End Try
                    Try
                        FileIO.FileSystem.DeleteFile(ApplicationDirectory + "\ExportFiles\" + ExportFilename, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                    Catch ex As Exception
                    End Try
                    ' Roll back so the next attempt reuses the same number.
                    ExportFileNumber = ExportFileNumber - 1
                End If

            Catch ex As Exception

                ' An exception carrying this exact message is not shown again.
                If Not (ex.Message = "ValidationErrorUser") Then
                    MsgBox(ex.ToString)
                End If
                Try
                    fs.Close()
                Catch exx As Exception
                End Try
                Try
                    FileIO.FileSystem.DeleteFile(ApplicationDirectory + "\ExportFiles\" + ExportFilename, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                Catch exx As Exception
                End Try
                ExportFileNumber = ExportFileNumber - 1
            End Try

        Catch ex As Exception
            MsgBox(ex.ToString)
            ' Reached when the stream or writer cannot be created, so there is no file to delete,
            ' only the counter to restore.
            ExportFileNumber = ExportFileNumber - 1
        End Try

    End Sub

#End Region

End Class
