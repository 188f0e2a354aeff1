''' <summary>
''' Holds state and helpers shared across the program: one OLE DB connection to an Access database
''' file, default settings and dates, grid copying and code validation. OpenDatabase builds a
''' connection string from RunMode and stores the opened connection in the public objConn until
''' CloseDatabase closes it. RunMode is read only inside OpenDatabase, so a change to it takes
''' effect on the next call. CopyGridToClipboard turns a DataGridView into tab-separated text in
''' on-screen column order. The two validators trim and uppercase a code and match it against fixed
''' letter prefixes. They then accept it only at exact lengths whose remaining positions hold
''' digits, and fund codes may also carry an underscore-separated suffix.
''' </summary>
Module ModAIFMD

    ''' <summary>
    ''' Starts as a connection with no connection string; OpenDatabase replaces it with a new,
    ''' opened instance, and CloseDatabase closes whichever instance is current at that moment.
    ''' </summary>
    Public objConn As New OleDb.OleDbConnection

    ''' <summary>
    ''' Only the exact value "R" makes OpenDatabase look for the database next to the executable;
    ''' any other value, including a lowercase "r", selects the fixed path under C:\AIFMD.
    ''' </summary>
    Public RunMode As String = "R"

    Public ReportingFirmPassword As String = "123"
    Public DefaultTimeIdentifier As Integer = 2
    Public DefaultPriceNotation As String = "EUR"


    Public ExportColor As Color = Color.LightBlue
    Public CancelledColor As Color = Color.LightPink
    ''' <summary>
    ''' Both start at zero and empty, and nothing in this module changes them.
    ''' </summary>
    Public ExportFileNumber As Integer = 0
    Public ExportFilename As String = ""

    ''' <summary>
    ''' Read once when the module's shared fields are initialized; OpenDatabase in mode "R" reads
    ''' Application.StartupPath again rather than this field, so both name the same folder.
    ''' </summary>
    Public ApplicationDirectory As String = Application.StartupPath

    ''' <summary>
    ''' Module fields are initialized once, on first use of the module, so this is seven days before
    ''' that moment and does not move while the application keeps running; a first use at 10:00 on a
    ''' Friday gives 10:00 on the previous Friday, time of day included.
    ''' </summary>
    Public DateFromX As Date = DateAdd(DateInterval.Day, -7, Now())
    ''' <summary>
    ''' Taken by a separate Now() call, so it can be a few ticks later than exactly seven days after
    ''' DateFromX, and it keeps the time of day rather than midnight.
    ''' </summary>
    Public DateToX As Date = Now()


    Public AIFMcode As String = ""
    ''' <summary>
    ''' Assigning Nothing to an Integer stores 0, so this field reads as 0 until something sets it.
    ''' </summary>
    Public AIFMReportingCode As Integer = Nothing

    ''' <summary>
    ''' Replaces every apostrophe with a single space instead of deleting it, so the length is
    ''' unchanged: "it's" becomes "it s". A Nothing argument throws inside the Try, shows the
    ''' message and returns Nothing.
    ''' </summary>
    Public Function RemoveQuotes(ByVal OrigString As String) As String
        Try
            Return OrigString.Replace("'", " ")
        Catch ex As Exception
            MsgBox(ex.Message)
            Return OrigString
        End Try
    End Function


    ''' <summary>
    ''' Builds a Jet OLE DB connection string for an AIFMD.mdb file and opens it into objConn. Mode
    ''' "R" uses the executable's folder and every other mode uses C:\AIFMD. Any failure, such as a
    ''' missing file or an absent provider, shows the message and then End stops the whole
    ''' application, so a caller never sees a failed return.
    ''' </summary>
    Public Sub OpenDatabase()
        Try
            Dim ConnString As String
            If RunMode = "R" Then
                ConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & System.Windows.Forms.Application.StartupPath & "\AIFMD.mdb;"
            Else
                ConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\AIFMD\AIFMD.mdb;"
            End If
            ' Each call assigns a new connection object; whatever objConn held before is replaced
            ' without being closed here.
            objConn = New OleDb.OleDbConnection(ConnString)
            objConn.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
            End
        End Try
    End Sub

    ''' <summary>
    ''' Close on a connection that is already closed or was never opened does not throw, and any
    ''' other exception is ignored without a message.
    ''' </summary>
    Public Sub CloseDatabase()
        Try
            objConn.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the grid as tab-separated text: one header line, then one line per row, with every
    ''' field followed by a tab, the last field of a line included. Columns appear in on-screen
    ''' order, and hidden columns or columns whose Tag is "Image" are left out. Any error is shown
    ''' in a message box.
    ''' </summary>
    Public Sub CopyGridToClipboard(ByVal Grid1 As DataGridView)
        Try
            ' With zero rows the method returns before touching the clipboard, so the clipboard
            ' keeps its earlier content and no header-only text is copied.
            If Grid1.Rows.Count < 1 Then
                Exit Sub
            End If
            'Determine the display order of the columns
            Dim OrderArray(Grid1.Columns.Count - 1) As Integer
            Dim ColIndex As Integer
            For ColIndex = 0 To Grid1.Columns.Count - 1
                ' DisplayIndex values cover 0 to Count-1 once each, so every slot is filled.
                ' Example: columns A, B, C with DisplayIndex 2, 0, 1 give OrderArray = {1, 2, 0},
                ' and the text lists B, C, A.
                OrderArray(Grid1.Columns(ColIndex).DisplayIndex) = ColIndex
            Next

            'Now build a string in that order
            Dim SepChar As String = vbTab
            Dim MyStr As String = ""
            Dim icol As Integer, irow As Integer
            For icol = 0 To Grid1.Columns.Count - 1
                ColIndex = OrderArray(icol)
                ' The same Visible and Tag test is applied to headers and to cells, which keeps
                ' each row's fields aligned under their headers.
                If Grid1.Columns(ColIndex).Visible _
                     AndAlso Grid1.Columns(ColIndex).Tag <> "Image" Then
                    MyStr = MyStr & Grid1.Columns(ColIndex).HeaderText & SepChar
                End If
            Next
            MyStr = MyStr & Environment.NewLine
            ' Rows.Count includes the grid's empty new-row line when users may add rows, so that
            ' line is copied as a row of empty fields.
            For irow = 0 To Grid1.Rows.Count - 1
                For icol = 0 To Grid1.Columns.Count - 1
                    ColIndex = OrderArray(icol)
                    If Grid1.Columns(ColIndex).Visible _
                         AndAlso Grid1.Columns(ColIndex).Tag <> "Image" Then
                        ' The indexer takes column first, then row. Values are joined with &, so a
                        ' Nothing value becomes an empty field, and a tab or line break inside a
                        ' value is copied unchanged.
                        MyStr = MyStr & Grid1(ColIndex, irow).Value & SepChar
                    End If
                Next
                MyStr = MyStr & Environment.NewLine
            Next
            ' The text goes on the clipboard as plain text. Clipboard.SetDataObject throws when
            ' called from a thread that is not STA, and that error is shown by the Catch below.
            Dim dataObj As New DataObject
            dataObj.SetData(DataFormats.Text, MyStr)
            Clipboard.SetDataObject(dataObj)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Accepts a code when, after trimming and uppercasing, it is either exactly two letters A to
    ''' Z, or one of the prefixes AIFM, AIF, LPAIF, TCAIFM, RM, UCITSMC or SMAIFM followed by one to
    ''' three digits and nothing else. Examples: " de " becomes "DE" and returns True; "aif7"
    ''' returns True; "AIF1234" has four digits and returns False.
    ''' </summary>
    Public Function ValidateFundManager(ByVal FMCode As String) As Boolean
        Try
            ' Normalizing first lets callers pass lowercase or padded input. The parameter is
            ' ByVal, so the caller's own string keeps its original form.
            FMCode = FMCode.Trim.ToUpper
            Dim digits As String = "0123456789"
            Dim chars As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
            ' Codes shorter than two characters cannot meet any rule below, so they are rejected
            ' first.
            If FMCode.Length = 0 Or FMCode.Length = 1 Then
                Return False
            ElseIf FMCode.Length = 2 Then
                If chars.IndexOf(FMCode.Substring(0, 1)) >= 0 AndAlso chars.IndexOf(FMCode.Substring(1, 1)) >= 0 Then
                    Return True
                Else
                    Return False
                End If
            ElseIf FMCode.Length > 4 AndAlso FMCode.Substring(0, 4) = "AIFM" Then
                If FMCode.Length = 5 Then
                    ' Positions are zero-based. IndexOf on the digits string returns -1 for any
                    ' character that is not 0 to 9, including letters and the underscore.
                    If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf FMCode.Length = 6 Then
                    If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf FMCode.Length = 7 Then
                    If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                       AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If

            ElseIf FMCode.Length > 3 AndAlso FMCode.Substring(0, 3) = "AIF" Then
                If FMCode.Length = 4 Then
                    If digits.IndexOf(FMCode.Substring(3, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf FMCode.Length = 5 Then
                    If digits.IndexOf(FMCode.Substring(3, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(4, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf FMCode.Length = 6 Then
                    If digits.IndexOf(FMCode.Substring(3, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                       AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If

            ElseIf FMCode.Length > 5 AndAlso FMCode.Substring(0, 5) = "LPAIF" Then
                If FMCode.Length = 6 Then
                    If digits.IndexOf(FMCode.Substring(5, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf FMCode.Length = 7 Then
                    If digits.IndexOf(FMCode.Substring(5, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf FMCode.Length = 8 Then
                    If digits.IndexOf(FMCode.Substring(5, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 _
                       AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If

            ElseIf FMCode.Length > 6 AndAlso FMCode.Substring(0, 6) = "TCAIFM" Then
                If FMCode.Length = 7 Then
                    If digits.IndexOf(FMCode.Substring(6, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf FMCode.Length = 8 Then
                    If digits.IndexOf(FMCode.Substring(6, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf FMCode.Length = 9 Then
                    If digits.IndexOf(FMCode.Substring(6, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 _
                       AndAlso digits.IndexOf(FMCode.Substring(8, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If

            ElseIf FMCode.Length > 2 AndAlso FMCode.Substring(0, 2) = "RM" Then
                If FMCode.Length = 3 Then
                    If digits.IndexOf(FMCode.Substring(2, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf FMCode.Length = 4 Then
                    If digits.IndexOf(FMCode.Substring(2, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(3, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf FMCode.Length = 5 Then
                    If digits.IndexOf(FMCode.Substring(2, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(3, 1)) >= 0 _
                       AndAlso digits.IndexOf(FMCode.Substring(4, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If

            ElseIf FMCode.Length > 7 AndAlso FMCode.Substring(0, 7) = "UCITSMC" Then
                If FMCode.Length = 8 Then
                    If digits.IndexOf(FMCode.Substring(7, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf FMCode.Length = 9 Then
                    If digits.IndexOf(FMCode.Substring(7, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(8, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf FMCode.Length = 10 Then
                    If digits.IndexOf(FMCode.Substring(7, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(8, 1)) >= 0 _
                       AndAlso digits.IndexOf(FMCode.Substring(9, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If

            ElseIf FMCode.Length > 6 AndAlso FMCode.Substring(0, 6) = "SMAIFM" Then
                If FMCode.Length = 7 Then
                    If digits.IndexOf(FMCode.Substring(6, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf FMCode.Length = 8 Then
                    If digits.IndexOf(FMCode.Substring(6, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf FMCode.Length = 9 Then
                    If digits.IndexOf(FMCode.Substring(6, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 _
                       AndAlso digits.IndexOf(FMCode.Substring(8, 1)) >= 0 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If

            Else
                ' Any code of three or more characters without one of the prefixes above is
                ' rejected.
                Return False
            End If
        Catch ex As Exception
            ' Any exception, including Nothing as input, shows the message and then returns False,
            ' so the caller treats the code as invalid.
            MsgBox("Error validating AIFM national Code: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Validates a fund code whose prefix is AIFM, AIF, LPAIF or RAIF. Without an underscore the
    ''' rule matches ValidateFundManager: the prefix plus one to three digits. With an underscore,
    ''' it accepts the prefix, one to three digits, a separator, then one or two digits, and the
    ''' total length decides which splits are tried. The separator is never compared directly. Every
    ''' other position is a prefix letter or a checked digit, so the underscore that IndexOf found
    ''' must sit in the one unchecked slot.
    ''' </summary>
    Public Function ValidateFundCode(ByVal FMCode As String) As Boolean
        Try
            FMCode = FMCode.Trim.ToUpper
            Dim digits As String = "0123456789"
            ' As in ValidateFundManager, AIFM is tested before AIF, so "AIFM1_2" is read with its
            ' digits starting at position 4.
            If FMCode.Length > 4 AndAlso FMCode.Substring(0, 4) = "AIFM" Then
                ' IndexOf returns -1 when there is no underscore. Position 0 cannot hold one
                ' because the prefix has already matched, so > 0 just means an underscore is
                ' present.
                If FMCode.IndexOf("_") > 0 Then
                    ' Length 7 leaves room for exactly one digit, the separator and one more
                    ' digit, at positions 4 and 6, as in "AIFM1_2".
                    If FMCode.Length = 7 Then
                        If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If

                    ElseIf FMCode.Length = 8 Then
                        ' Length 8 allows two splits, so both are tried: one digit then two
                        ' ("AIFM1_23", digits at 4, 6 and 7), or two then one ("AIFM12_3", digits
                        ' at 4, 5 and 7).
                        If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 Then
                            Return True
                        ElseIf digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If

                    ElseIf FMCode.Length = 9 Then
                        ' Length 9 allows two digits plus two ("AIFM12_34") or three plus one
                        ' ("AIFM123_4"). One plus three is not among the options, so "AIFM1_234"
                        ' fails both tests and returns False.
                        If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(8, 1)) >= 0 Then
                            Return True
                        ElseIf digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(8, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    ElseIf FMCode.Length = 10 Then
                        ' Length 10 has only the three-plus-two split, "AIFM123_45"; longer codes
                        ' reach the Else and fail.
                        If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(8, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(9, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If

                Else

                    'no underscore
                    If FMCode.Length = 5 Then
                        If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    ElseIf FMCode.Length = 6 Then
                        If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    ElseIf FMCode.Length = 7 Then
                        If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                           AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                End If


            ElseIf FMCode.Length > 3 AndAlso FMCode.Substring(0, 3) = "AIF" Then
                ' The AIF layout is the AIFM layout shifted one position left. For example,
                ' "AIF1_23" has length 7 and passes the first test with digits at positions 3, 5
                ' and 6.
                If FMCode.IndexOf("_") > 0 Then
                    If FMCode.Length = 6 Then
                        If digits.IndexOf(FMCode.Substring(3, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If

                    ElseIf FMCode.Length = 7 Then
                        If digits.IndexOf(FMCode.Substring(3, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 Then
                            Return True
                        ElseIf digits.IndexOf(FMCode.Substring(3, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If

                    ElseIf FMCode.Length = 8 Then
                        If digits.IndexOf(FMCode.Substring(3, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 Then
                            Return True
                        ElseIf digits.IndexOf(FMCode.Substring(3, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    ElseIf FMCode.Length = 9 Then
                        If digits.IndexOf(FMCode.Substring(3, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(8, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If

                Else

                    'no underscore
                    If FMCode.Length = 4 Then
                        If digits.IndexOf(FMCode.Substring(3, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    ElseIf FMCode.Length = 5 Then
                        If digits.IndexOf(FMCode.Substring(3, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(4, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    ElseIf FMCode.Length = 6 Then
                        If digits.IndexOf(FMCode.Substring(3, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                           AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                End If


            ElseIf FMCode.Length > 5 AndAlso FMCode.Substring(0, 5) = "LPAIF" Then
                ' LPAIF shifts the layout one position right of AIFM, so valid underscore forms
                ' have lengths 8 to 11. For example, "LPAIF12_3" has length 9 and passes the
                ' second test, with digits at positions 5, 6 and 8.
                If FMCode.IndexOf("_") > 0 Then
                    If FMCode.Length = 8 Then
                        If digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If

                    ElseIf FMCode.Length = 9 Then
                        If digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(8, 1)) >= 0 Then
                            Return True
                        ElseIf digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(8, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If

                    ElseIf FMCode.Length = 10 Then
                        If digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(8, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(9, 1)) >= 0 Then
                            Return True
                        ElseIf digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(9, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If

                    ElseIf FMCode.Length = 11 Then
                        If digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(9, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(10, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If

                Else

                    'no underscore
                    If FMCode.Length = 6 Then
                        If digits.IndexOf(FMCode.Substring(5, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    ElseIf FMCode.Length = 7 Then
                        If digits.IndexOf(FMCode.Substring(5, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    ElseIf FMCode.Length = 8 Then
                        If digits.IndexOf(FMCode.Substring(5, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 _
                           AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                End If


            ElseIf FMCode.Length > 4 AndAlso FMCode.Substring(0, 4) = "RAIF" Then
                If FMCode.IndexOf("_") > 0 Then
                    If FMCode.Length = 7 Then
                        If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If

                    ElseIf FMCode.Length = 8 Then
                        If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 Then
                            Return True
                        ElseIf digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If

                    ElseIf FMCode.Length = 9 Then
                        If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(7, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(8, 1)) >= 0 Then
                            Return True
                        ElseIf digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(8, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    ElseIf FMCode.Length = 10 Then
                        If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(8, 1)) >= 0 _
                             AndAlso digits.IndexOf(FMCode.Substring(9, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If

                Else

                    'no underscore
                    If FMCode.Length = 5 Then
                        If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    ElseIf FMCode.Length = 6 Then
                        If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    ElseIf FMCode.Length = 7 Then
                        If digits.IndexOf(FMCode.Substring(4, 1)) >= 0 AndAlso digits.IndexOf(FMCode.Substring(5, 1)) >= 0 _
                           AndAlso digits.IndexOf(FMCode.Substring(6, 1)) >= 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                End If

            Else
                ' The other prefixes that ValidateFundManager accepts (TCAIFM, RM, UCITSMC and
                ' SMAIFM) return False here, and so do two-letter codes.
                Return False
            End If
        Catch ex As Exception
            ' As in ValidateFundManager, any exception shows a message and counts the code as
            ' invalid.
            MsgBox("Error validating AIFM national Code: " & ex.Message)
            Return False
        End Try
    End Function


End Module
