' Validates an XML file in the ExportFiles folder under the application's startup path against an
' XML schema, and returns a numeric result code followed directly by a message as one string.
' FileValidation reads the file through a schema-validating reader. ValidationCallBack keeps only
' the first validation message in the shared ValidError flag and FirmValidErrorMessage field,
' which the read loop checks after each node. Both must be reset before reading starts.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Xml

Partial Public Class frmAIFM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Code from the latest FileValidation call: 0 means valid and 6 to 9 mark failures. It is
    ''' prefixed to the message, giving for example "8The file structure...".
    ''' </summary>
    Dim FirmFileValidationResult As Integer

#Region "SUBROUTINES"

    'function to check if files are XML conform  ====================================================================================================================================
    Private Function FileValidation(ByVal FirmSendingFileName As String) As String
        Try
            'Returns 0 - Valid
            '6 Could not find schema information for the element/attribute
            '7 The XML schema name is incorrect
            '8 The file structure does not correspond to the XML scheme
            FirmFileValidationResult = 0
            FirmValidErrorMessage = ""
            Dim myreader As New XmlTextReader(Application.StartupPath & "\ExportFiles\" & FirmSendingFileName)
            ' With DTDs prohibited, a DOCTYPE in the file raises an exception that the inner Catch
            ' reports as code 8.
            myreader.DtdProcessing = DtdProcessing.Prohibit

            Dim validatingReader As New XmlValidatingReader(myreader) With _
                {.ValidationType = ValidationType.Schema}
            Try
                ValidError = False
                FirmValidErrorMessage = ""
                AddHandler validatingReader.ValidationEventHandler, AddressOf ValidationCallBack
                While validatingReader.Read()
                    If (ValidError) Then
                        ' Only the first recorded message is classified. Text containing "not find
                        ' schema" after its first character gives 6, text containing "Could not
                        ' find file" gives 7, and anything else gives 8 with the original text
                        ' appended.
                        If FirmValidErrorMessage.IndexOf("not find schema") > 0 Then
                            FirmFileValidationResult = 6
                            FirmValidErrorMessage = "The XML schema name can not be located."
                            Exit While
                        ElseIf FirmValidErrorMessage.IndexOf("Could not find file") >= 0 Then
                            FirmFileValidationResult = 7
                            FirmValidErrorMessage = "The XML schema name is incorrect."
                            Exit While
                        Else
                            FirmFileValidationResult = 8
                            FirmValidErrorMessage = "The file structure does not correspond to the XML scheme : " & FirmValidErrorMessage
                            Exit While
                        End If
                    End If
                End While
            Catch FirmException As Exception
                FirmFileValidationResult = 8
                FirmValidErrorMessage = "The file structure does not correspond to the XML scheme : " & FirmException.Message                '  if there is an exception, then the XML might have some issues
                ' The reader is closed here and the function returns early, so the handler removal
                ' below is skipped on this path.
                Try
                    myreader.Close()
                Catch FirmException1 As Exception
                End Try
                Return FirmFileValidationResult.ToString & FirmValidErrorMessage
            End Try
            Try
                RemoveHandler validatingReader.ValidationEventHandler, AddressOf ValidationCallBack
            Catch
            End Try
            Try
                myreader.Close()
            Catch
            End Try

            Return FirmFileValidationResult.ToString & FirmValidErrorMessage
        Catch FirmException As Exception
            ' Reached for failures outside the read loop, such as opening the file; the user sees
            ' a message box and code 9 is returned.
            MsgBox("ERROR validating file " & FirmSendingFileName & ": " & FirmException.Message)
            FirmFileValidationResult = 9
            FirmValidErrorMessage = "SYSTEM ERROR"
            Return FirmFileValidationResult.ToString & FirmValidErrorMessage
        End Try
    End Function

    Private Sub ValidationCallBack(ByVal sender As Object, ByVal e As System.Xml.Schema.ValidationEventArgs)
        ' Later events are ignored once the flag is set, so the loop classifies the earliest
        ' problem.
        If ValidError = False Then
            ValidError = True
            FirmValidErrorMessage = e.Message
        End If
    End Sub

#End Region


End Class
