' Stand-in for SQL Server's osql command-line tool: runs a script file of GO-separated
' batches against the local server with SQL authentication, printing errors as osql does.
Module Program
    ''' <summary>osql -U user -P password -i file</summary>
    Function Main(ByVal args As String()) As Integer
        ' An omitted -P gives an empty password here, whereas osql would prompt for one.
        Dim user As String = "sa", password As String = "", file As String = Nothing
        For i As Integer = 0 To args.Length - 2
            Select Case args(i)
                Case "-U" : user = args(i + 1)
                Case "-P" : password = args(i + 1)
                Case "-i" : file = args(i + 1).Replace("\"c, "/"c)
            End Select
        Next
        If file Is Nothing OrElse Not IO.File.Exists(file) Then
            Console.WriteLine("[osql] Cannot open input file '" & file & "'.")
            Return 1
        End If
        ' The program writes its scripts in the OEM Turkish code page.
        Dim text As String = IO.File.ReadAllText(file, Encoding.GetEncoding(857))
        Dim failed As Boolean = False
        ' Other options such as -S and -E are ignored here; this stub always uses the local server
        ' and SQL authentication, unlike osql.
        Using con As New SqlConnection("Data Source=(local);Initial Catalog=master;User ID=" & user & ";Password=" & password & ";Pooling=false;")
            Try
                con.Open()
            Catch ex As SqlException
                Console.WriteLine("[SQL Server]" & ex.Message)
                Return 1
            End Try
            Dim batch As New StringBuilder
            For Each line As String In (text & vbLf & "GO").Split({vbLf}, StringSplitOptions.None)
                If line.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase) Then
                    If batch.ToString().Trim() <> "" Then
                        Try
                            Using cmd As New SqlCommand(batch.ToString(), con)
                                cmd.CommandTimeout = 0
                                cmd.ExecuteNonQuery()
                            End Using
                        Catch ex As SqlException
                            failed = True
                            For Each e As SqlError In ex.Errors
                                Console.WriteLine("Msg " & e.Number & ", Level " & e.Class & ", State " & e.State & ", Server " & e.Server & ", Line " & e.LineNumber)
                                Console.WriteLine(e.Message)
                            Next
                        End Try
                    End If
                    batch.Clear()
                Else
                    batch.Append(line.TrimEnd(vbCr(0))).Append(vbLf)
                End If
            Next
        End Using
        Return If(failed, 1, 0)
    End Function
End Module
