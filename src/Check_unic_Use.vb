''' <summary>
''' Binds the program to one database location and one company name by keeping encrypted markers in
''' small .dll-named text files under the Windows system directory. chk_unic compares the current
''' database path with the stored one. chk_unic_company compares the given company name with the
''' stored one and counts how often it has changed. Both encrypt through the shared wrapper before
''' calling write_systemDir, and decrypt what read_dll_systemDir returns. A result of 1 means
''' continue and 2 means the check failed; an exception logs a line and exits the application,
''' leaving the result at 0.
''' </summary>
Public NotInheritable Class Check_unic_Use

    ''' <summary>
    ''' Shared by both checks, so every marker written through EncryptData must be read back through
    ''' DecryptData of this same instance.
    ''' </summary>
    Dim wrapper As New A3DES("PLACEHOLDER_KEY")

#Region "Database"
    Public Function chk_unic() As Integer

        Try
            chk_unic = 0
            Dim dbfilepath As String = String.Concat(Application.StartupPath, "\ndata.mdb")
            ' Encrypted up front so the same value can be stored in both the first-run branch and
            ' the rebind branch.
            Dim Enc_dbfilepath As String = wrapper.EncryptData(dbfilepath)

            Dim Local_db_path As String
            Dim Enc_local_db_path As String = read_dll_systemDir("x11297116104")

            ' VB compares an empty string as equal to Nothing, so a missing, empty or unreadable
            ' marker all count as a first run: the current path is stored and the check passes.
            If Enc_local_db_path = Nothing Then
                write_systemDir(Enc_dbfilepath, "x11297116104")
                chk_unic = 1
                Exit Function
            Else
                Local_db_path = wrapper.DecryptData(Enc_local_db_path)
            End If

            If Local_db_path = dbfilepath Then 'correct
                chk_unic = 1
                Exit Function
            ElseIf IO.File.Exists(Local_db_path) = True Then
                chk_unic = 2
                Exit Function
            Else 'previous db file was deleted or there is a new db path
                ' The stored database no longer exists, so the marker is rebound to the current
                ' path and the check passes.
                chk_unic = 1
                write_systemDir(Enc_dbfilepath, "x11297116104")
            End If

        Catch ex As Exception
            Logwrite("err: Please See chk_unic_company sub chk_unic class")
            Application.Exit()
        End Try
    End Function
#End Region

#Region "Check_Unic_Copmany_name"
    Public Function chk_unic_company(ByVal company_name As String) As Integer
        Try
            Dim Enc_company_name As String = wrapper.EncryptData(company_name)
            Dim Enc_counter_use_company_change As String = wrapper.EncryptData("0")

            Dim local_company_name As String

            Dim strimpor_email As String = read_dll_systemDir("x99109112110121")
            Dim counter_use_company_change As String = read_dll_systemDir("x99111110116")

            ' If either marker is missing, both are reset: the current name is stored and the
            ' counter restarts at an encrypted 0.
            If strimpor_email = Nothing Or counter_use_company_change = Nothing Then
                write_systemDir(Enc_company_name, "x99109112110121x")
                write_systemDir(Enc_company_name, "x99109112110121")
                write_systemDir(Enc_counter_use_company_change, "x99111110116")
                chk_unic_company = 1
                Exit Function
            Else
                local_company_name = wrapper.DecryptData(strimpor_email)
            End If

            If company_name = local_company_name Then 'correct
                chk_unic_company = 1
                Exit Function
            Else

                Dim dec_counter_use_company_change As String = wrapper.DecryptData(counter_use_company_change)
                Dim int_counter_use_company_change As Integer = Integer.Parse(dec_counter_use_company_change)

                ' Starting from 0, each call with a new name adds one, so the sixth change writes
                ' 6. The next mismatching call then sees 6 > 5 and returns 2 without updating
                ' anything.
                If int_counter_use_company_change > 5 Then
                    chk_unic_company = 2
                    Exit Function
                Else
                    int_counter_use_company_change = int_counter_use_company_change + 1
                    counter_use_company_change = int_counter_use_company_change.ToString
                    Enc_counter_use_company_change = wrapper.EncryptData(counter_use_company_change)
                    chk_unic_company = 1
                    ' The new name replaces the stored one, so later calls with that same name
                    ' return 1 without raising the counter.
                    write_systemDir(Enc_company_name, "x99109112110121")
                    write_systemDir(Enc_counter_use_company_change, "x99111110116")
                    ' Warns the user that this edition allows limited company changes and that
                    ' more than five will lock the software.
                    MsgBox("کاربر گرامی شما از نسخه تک شرکته استفاده می کنید. تغییر شرکت در این نسخه محدود است و بیش از 5 مرتبه تغییر موجب قفل شدن نرم افزار خواهد شد.", MsgBoxStyle.Information, "هشدار")
                    Exit Function
                End If
            End If
        Catch ex As Exception
            Logwrite("err: Please See chk_unic_company sub chk_unic_use class")
            Application.Exit()
        End Try
    End Function
#End Region

#Region "IO"

    ''' <summary>
    ''' Same reading logic as read_dll_systemDir, but looks in the application folder instead of the
    ''' system directory.
    ''' </summary>
    Private Function read_dll_Local(fname As String) As String
        Try
            Dim current_lisuspath As String
            Dim enc_str As String = ""

            current_lisuspath = String.Concat(Application.StartupPath, "\", fname, ".dll")
            If IO.File.Exists(current_lisuspath) = True Then
                Dim iNumber As Integer = FreeFile()
                FileOpen(iNumber, current_lisuspath, OpenMode.Input)
                ' Input reads comma-delimited fields, and the loop keeps only the last one. Write
                ' quotes the stored string, so a value containing commas still comes back as one
                ' field.
                While Not EOF(iNumber)
                    Input(iNumber, enc_str)
                End While
                FileClose(iNumber)
                read_dll_Local = enc_str
                Exit Function
            Else
                read_dll_Local = Nothing
            End If
        Catch ex As Exception
            Logwrite("err: Please See read_dll_Local sub chk_unic_use class")
            read_dll_Local = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns Nothing when the file is absent or reading fails, which the checks treat as a first
    ''' run.
    ''' </summary>
    Private Function read_dll_systemDir(fname As String) As String
        Try
            Dim current_lisuspath As String
            Dim enc_str As String = ""
            current_lisuspath = String.Concat(Environment.SystemDirectory, "\", fname, ".dll")

            If IO.File.Exists(current_lisuspath) = True Then
                Dim iNumber As Integer = FreeFile()
                FileOpen(iNumber, current_lisuspath, OpenMode.Input)
                While Not EOF(iNumber)
                    Input(iNumber, enc_str)
                End While
                FileClose(iNumber)
                read_dll_systemDir = enc_str
                Exit Function
            Else
                read_dll_systemDir = Nothing
            End If
        Catch ex As Exception
            Logwrite("err: Please See read_dll_systemDir sub chk_unic_use class")
            read_dll_systemDir = Nothing
        End Try
    End Function

    Private Sub write_local(input As String, fname As String)
        Try
            Dim current_lisuspath As String
            Dim iNumber As Integer = FreeFile()
            current_lisuspath = String.Concat(Application.StartupPath, "\", fname, ".dll")
            FileOpen(iNumber, current_lisuspath, OpenMode.Output)
            Write(iNumber, input)
            FileClose(iNumber)
        Catch ex As Exception
            Logwrite("err: Please See write_local sub chk_unic_use class")
        End Try
    End Sub

    ''' <summary>
    ''' Output mode overwrites any previous marker. Errors, such as lacking rights to the system
    ''' directory, are only logged, so the calling check still returns 1.
    ''' </summary>
    Private Sub write_systemDir(input As String, fname As String)
        Try
            Dim current_lisuspath As String
            Dim iNumber As Integer = FreeFile()
            current_lisuspath = String.Concat(Environment.SystemDirectory, "\", fname, ".dll")
            FileOpen(iNumber, current_lisuspath, OpenMode.Output)
            Write(iNumber, input)
            FileClose(iNumber)
        Catch ex As Exception
            Logwrite("err: Please See write_systemDir sub chk_unic_use class")
        End Try
    End Sub

    ''' <summary>
    ''' Appends one line to a file named by today's date. Any failure, including a missing logs
    ''' folder, is swallowed so that logging never throws into the error handlers that call it.
    ''' </summary>
    Private Sub Logwrite(err As String)
        Try
            Dim filePath As String = String.Concat(Application.StartupPath, "\logs\", "Log-", DateTime.Today.ToString("yyyy-MM-dd"), ".txt")
            Using writer As IO.StreamWriter = IO.File.AppendText(filePath)
                writer.WriteLine(err)
            End Using
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
