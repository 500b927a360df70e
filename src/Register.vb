Imports System.IO
Imports System.Management
Imports Microsoft.Win32
Imports System.Text.RegularExpressions

''' <summary>
''' Binds a licence to this machine through its BIOS serial number and keeps the licence state in
''' small encrypted text files in the application's startup folder. GenerateCode reads the serial.
''' The online methods send it, with the stored phone, to a remote licensing endpoint as a blocking
''' GET and return the reply text. The offline path writes the serial into two files, each encrypted
''' with a different A3DES instance, and check_Offline_registered accepts the machine only when both
''' files decrypt to the current serial. User details are kept as one semicolon-joined encrypted
''' record that each Get* accessor rereads and splits. Every method catches its own exceptions, and
''' all but Logwrite append a message to a daily log.
''' </summary>
Public Class Register
    ''' <summary>
    ''' wrapper encrypts the machine-code file (x99111100101.dll) and the user-info record
    ''' (x105110102111.dll); wrapperX is used only for Nesbatha.dll, so each file must be decrypted
    ''' with the same instance that wrote it.
    ''' </summary>
    Private wrapper As New A3DES("<ENCRYPTION_KEY>")
    Private wrapperX As New A3DES("<ENCRYPTION_KEY_X>")
    ''' <summary>
    ''' Sent unchanged as the trackingcode parameter by RequestReg; if no caller has set it, the
    ''' Nothing value concatenates as an empty string.
    ''' </summary>
    Public TrackingCode As String
    Public Function check_site_online() As Boolean
        Dim res As Boolean = False
        Try
            Dim site As String = "https://license.example/licensing/operators.php?username=appuser&pass=<API_PASSWORD>&operator=checkonline&p="
            ' Rnd() is in [0,1), so after Math.Ceiling the suffix falls in 0..50 (for example
            ' 0.314*50 = 15.7 → 16), which makes consecutive request URLs differ.
            Dim rnd_val As Integer = Math.Ceiling(Rnd() * 50)
            Dim str As String = site & rnd_val.ToString
            ' Late-bound COM HTTP object; passing False to Open makes Send block until the whole
            ' response has arrived.
            Dim req = CreateObject("MSXML2.ServerXMLHTTP.6.0")
            req.Open("GET", str, False)
            req.Send()
            Dim result = req.responseText
            If result = "I am online" Then
                res = True
            Else
                req = Nothing
            End If
        Catch
            Logwrite("err: Please See check_site_online sub Register class")
            res = False
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Returns the server's raw reply for operator=check, or "" if anything throws; interpreting
    ''' the text is left to the caller.
    ''' </summary>
    Public Function check_OnlineRegister() As String
        Dim res As String = ""
        Try
            Dim code = GenerateCode()
            Dim phone = GetPhone()
            ' Phone comes from the stored user record; when that file is absent GetPhone returns
            ' "", so the phone parameter is sent empty.
            Dim site As String = "https://license.example/licensing/operators.php?username=appuser&pass=<API_PASSWORD>&operator=check&phone=" & phone & "&code=" & code & "&p="
            Dim rnd_val As Integer = Math.Ceiling(Rnd() * 50)
            Dim str As String = site & rnd_val.ToString
            Dim req = CreateObject("MSXML2.ServerXMLHTTP.6.0")
            req.Open("GET", str, False)
            req.Send()
            Dim result = req.responseText
            res = result
            req = Nothing
        Catch
            Logwrite("err: Please See check_OnlineRegister sub Register class")
        End Try
        Return res
    End Function
    Public Function Get_Online_version() As String
        Dim res As String = ""
        Try
            Dim code = GenerateCode()
            Dim phone = GetPhone()
            ' Same request pattern as check_OnlineRegister, but operator=getversion; the reply is
            ' returned unparsed.
            Dim site As String = "https://license.example/licensing/operators.php?username=appuser&pass=<API_PASSWORD>&operator=getversion&phone=" & phone & "&code=" & code & "&p="
            Dim rnd_val As Integer = Math.Ceiling(Rnd() * 50)
            Dim str As String = site & rnd_val.ToString
            Dim req = CreateObject("MSXML2.ServerXMLHTTP.6.0")
            req.Open("GET", str, False)
            req.Send()
            Dim result = req.responseText
            res = result
            req = Nothing
        Catch
            Logwrite("err: Please See Get_Online_version sub Register class")
        End Try
        Return res
    End Function
    Public Function Get_Online_info() As String
        Dim res As String = ""
        Try
            Dim result As String
            Dim infos() As String
            Dim code = GenerateCode()
            Dim phone = GetPhone()
            Dim site As String = "https://license.example/licensing/operators.php?username=appuser&pass=<API_PASSWORD>&operator=reginfo&phone=" & phone & "&code=" & code & "&p="
            Dim rnd_val As Integer = Math.Ceiling(Rnd() * 50)
            Dim str As String = site & rnd_val.ToString
            Dim req = CreateObject("MSXML2.ServerXMLHTTP.6.0")
            req.Open("GET", str, False)
            req.Send()
            result = req.responseText
            ' The reply must hold at least four ';'-separated fields, as in "A;B;C;D"; with fewer,
            ' the indexing below throws, the catch logs, and "" is returned.
            infos = Split(result, ";")

            ' Builds a single display line with Persian labels for name, mobile, email and code,
            ' taken from fields 0 to 3 in that order.
            res = "نام: " & infos(0) & " | همراه: " & infos(1) & " | ایمیل: " & infos(2) & " | کد: " & infos(3)
            req = Nothing
        Catch
            Logwrite("err: Please See Get_Online_info sub Register class")
        End Try
        Return res
    End Function
    Public Function Get_Online_expire() As String
        Dim res As String = ""
        Try
            Dim code = GenerateCode()
            Dim phone = GetPhone()
            ' operator=supportexpire; the expiry text is passed back exactly as received.
            Dim site As String = "https://license.example/licensing/operators.php?username=appuser&pass=<API_PASSWORD>&operator=supportexpire&phone=" & phone & "&code=" & code & "&p="
            Dim rnd_val As Integer = Math.Ceiling(Rnd() * 50)
            Dim str As String = site & rnd_val.ToString
            Dim req = CreateObject("MSXML2.ServerXMLHTTP.6.0")
            req.Open("GET", str, False)
            req.Send()
            Dim result = req.responseText
            res = result
            req = Nothing
        Catch
            Logwrite("err: Please See Get_Online_expire sub Register class")
        End Try
        Return res
    End Function
    Public Function RequestReg() As String
        Dim res As String = ""
        Try
            Dim code = GenerateCode()
            Dim phone = GetPhone()
            Dim name = GetName()
            Dim email = GetEmail()
            Dim version = GetVersion()
            Dim arr As Byte()
            ' Replaces the name with its UTF-8 byte values, each followed by a space, so "Ab"
            ' becomes "65 98 ". An absent user file gives "" here and so an empty name.
            arr = System.Text.Encoding.UTF8.GetBytes(name)
            ' Loop through each byte and add it to a String.
            name = ""
            Dim b As Byte
            For Each b In arr
                name &= CStr(b) & " "
            Next
            Dim site As String = "https://license.example/licensing/operators.php?username=appuser&pass=<API_PASSWORD>&operator=request&name=" & name & "&email=" & email & "&phone=" & phone & "&code=" & code & "&softversion=" & version & "&trackingcode=" & TrackingCode & "&p="
            Dim rnd_val As Integer = Math.Ceiling(Rnd() * 50)
            Dim str As String = site & rnd_val.ToString
            Dim req = CreateObject("MSXML2.ServerXMLHTTP.6.0")
            req.Open("GET", str, False)
            req.Send()
            Dim result = req.responseText
            res = result
            ' Only the exact reply "requested" shows the confirmation box; any other text is
            ' returned silently for the caller to handle.
            If res = "requested" Then
                MessageBox.Show("درخواست شما با موفقیت ثبت گردید و پس از تایید جهت ادامه روند فعال کردن نرم افزار به شما اطلاع رسانی خواهد شد", "پیام", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
            End If
            req = Nothing
        Catch
            ' Unlike the other online methods, a failure here is also shown to the user before
            ' being logged; res stays "".
            MsgBox("اتفاقی رخ داده. لطفا لحظاتی بعد مجددا تلاش نمایید. در صورت تکرار خطا با پشتیبان تماس بگیرید", MsgBoxStyle.Critical)
            Logwrite("err: Please See RequestReg sub Register class")
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Returns Nothing when encoding throws, for example on a Nothing argument.
    ''' </summary>
    Public Function StringAsUtf8Bytes(ByVal strData As String) As Byte()
        Dim res As Byte()
        Try
            Dim bytsData As Byte() = System.Text.Encoding.UTF8.GetBytes(strData)
            res = bytsData
        Catch
            Logwrite("err: Please See StringAsUtf8Bytes sub Register class")
            res = Nothing
        End Try
        Return res
    End Function
    Public Function RemoveWhitespace(ByVal fullString As String) As String
        Dim res As String
        Try
            ' The pattern is just "\s", so every whitespace character is removed: " AB 12\t"
            ' becomes "AB12". A Nothing input throws, and the method returns Nothing.
            fullString = Regex.Replace(fullString, "\s" & "", "")
            res = fullString
        Catch
            Logwrite("err: Please See RemoveWhitespace sub Register class")
            res = Nothing
        End Try
        Return res
    End Function
    Public Function GenerateCode() As String
        Dim res As String = ""
        Try
            ' Queries the WMI class Win32_BIOS; the pre-built ManagementObject below is simply
            ' replaced by each loop item.
            Dim oQuery As New System.Management.SelectQuery("Win32_bios")
            Dim WMIResult As New ManagementObjectSearcher(oQuery)
            Dim WMIOpetarionElement As New ManagementObject

            ' If several BIOS instances are reported, the last one's serial wins. A null
            ' SerialNumber makes ToString throw, so the catch returns res as it stood, skipping
            ' the whitespace removal and the fallback.
            For Each WMIOpetarionElement In WMIResult.Get
                res = WMIOpetarionElement("SerialNumber").ToString()
            Next
            res = RemoveWhitespace(res)
            ' A blank serial is replaced by a fixed marker, so a successful call never returns "".
            If res = "" Then
                res = "XNOMSERIAL"
            End If
        Catch
            Logwrite("err: Please See GenerateCode sub Register class")
        End Try
        Return res
    End Function
    Public Sub SetCodeInRegistery()
        Try
            Dim dll_path As String = Application.StartupPath & "\x99111100101.dll"
            Dim code As String = GenerateCode()
            ' Stores the encrypted machine code through write_local, overwriting any earlier
            ' x99111100101.dll.
            Dim encode As String = wrapper.EncryptData(code)
            write_local(encode, "x99111100101")

        Catch
            Logwrite("err: Please See SetCodeInRegistery sub Register class")
        End Try
    End Sub
    ''' <summary>
    ''' Reverses SetCodeInRegistery. If the file is missing, read_dll_Local gives Nothing, and the
    ''' result is whatever DecryptData returns for it, or Nothing if it throws.
    ''' </summary>
    Public Function GetCodeInRegistery() As String
        Dim res As String
        Try
            Dim dll_path As String = Application.StartupPath & "\x99111100101.dll"
            res = ""
            Dim encodeddll_code As String = read_dll_Local("x99111100101")
            Dim decodeddll_code As String = wrapper.DecryptData(encodeddll_code)
            res = decodeddll_code
        Catch
            Logwrite("err: Please See GetCodeInRegistery sub Register class")
            res = Nothing
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Writes both files that check_Offline_registered compares. SetCodeInRegistery swallows its
    ''' own errors, so Nesbatha.dll is still written even if that step fails.
    ''' </summary>
    Public Sub Offline_Register()
        Try
            Dim nesbath_code As String = GenerateCode()
            Dim encode_nc As String = wrapperX.EncryptData(nesbath_code)

            SetCodeInRegistery()
            Dim f2 As Integer = FreeFile()
            ' OpenMode.Output creates or truncates the file. Write stores the string in quotation
            ' marks, which Input later strips when reading it back.
            FileOpen(f2, Application.StartupPath & "\Nesbatha.dll", OpenMode.Output)
            Write(f2, encode_nc)
            FileClose(f2)
        Catch
            MsgBox("با عرض پوزش مشکلی در ثبت آفلاین رخ داده لطفا با پشتیبان تماس حاصل نمایید")
            Logwrite("err: Please See Offline_Register sub Register class")
        End Try
    End Sub
    ''' <summary>
    ''' The generated code never contains a space (RemoveWhitespace drops them), so the encrypted
    ''' "not registered" marker can never match it, and check_Offline_registered returns False.
    ''' </summary>
    Public Sub Set_DLL_NotReg()
        Try
            Dim regtag As String = "not registered"
            Dim encode_nc As String = wrapperX.EncryptData(regtag)
            Dim f2 As Integer = FreeFile()
            FileOpen(f2, Application.StartupPath & "\Nesbatha.dll", OpenMode.Output)
            Write(f2, encode_nc)
            FileClose(f2)
        Catch
            Logwrite("err: Please See Set_DLL_NotReg sub Register class")
        End Try
    End Sub
    ''' <summary>
    ''' True only when Nesbatha.dll and x99111100101.dll both decrypt to the current machine code. A
    ''' missing Nesbatha.dll makes FileOpen throw, which is logged and gives False.
    ''' </summary>
    Public Function check_Offline_registered() As Boolean
        Dim res As Boolean
        Try
            res = False
            Dim f As Integer = FreeFile()
            Dim saved_reg_code As String = ""
            FileOpen(f, Application.StartupPath & "\Nesbatha.dll", OpenMode.Input)
            ' Each Input call overwrites saved_reg_code, so only the last field in the file is
            ' kept.
            Do Until EOF(f)
                Input(f, saved_reg_code)
            Loop
            FileClose(f)
            Dim decoded_reg_code As String = wrapperX.DecryptData(saved_reg_code)
            Dim current_code = GenerateCode()
            If current_code = decoded_reg_code Then
                Dim registery_code As String = GetCodeInRegistery()
                If current_code = registery_code Then
                    res = True
                End If

            End If


        Catch
            Logwrite("err: Please See check_Offline_registered sub Register class")
            res = False
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Fields are joined with ';', so a value that itself contains ';' shifts the indexes that
    ''' GetName, GetPhone, GetEmail and GetVersion read.
    ''' </summary>
    Public Sub SetInfoUserInReg(ByVal name As String, ByVal phone As String, ByVal email As String, ByVal version As String)
        Try
            Dim userinfo_txt As String = name & ";" & phone & ";" & email & ";" & version
            Dim encode_ui As String = wrapper.EncryptData(userinfo_txt)
            write_local(encode_ui, "x105110102111")
        Catch
            Logwrite("err: Please See SetInfoUserInReg sub Register class")
        End Try
    End Sub
    ''' <summary>
    ''' Returns "" when the user file is absent, field 0 of the decrypted record otherwise, and
    ''' Nothing if decryption or indexing throws.
    ''' </summary>
    Public Function GetName() As String
        Dim res As String
        Try
            res = ""
            Dim user_info As String = read_dll_Local("x105110102111")
            If user_info <> Nothing Then
                Dim decode_ui As String = wrapper.DecryptData(user_info)
                Dim ui() As String = Split(decode_ui, ";")
                res = ui(0)
            End If
        Catch
            Logwrite("err: Please See GetName sub Register class")
            res = Nothing
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Field 1 of the stored record; the online methods rely on it, and "" when no record exists.
    ''' </summary>
    Public Function GetPhone() As String
        Dim res As String
        Try
            res = ""
            Dim user_info As String = read_dll_Local("x105110102111")
            If user_info <> Nothing Then

                Dim decode_ui As String = wrapper.DecryptData(user_info)
                Dim ui() As String = Split(decode_ui, ";")
                res = ui(1)
            End If
        Catch
            Logwrite("err: Please See GetPhone sub Register class")
            res = Nothing
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Field 2 of the record; same empty and failure rules as GetName.
    ''' </summary>
    Public Function GetEmail() As String
        Dim res As String
        Try
            res = ""
            Dim user_info As String = read_dll_Local("x105110102111")
            If user_info <> Nothing Then
                Dim decode_ui As String = wrapper.DecryptData(user_info)
                Dim ui() As String = Split(decode_ui, ";")
                res = ui(2)
            End If
        Catch
            Logwrite("err: Please See GetEmail sub Register class")
            res = Nothing
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Field 3, the last field written by SetInfoUserInReg; a record with fewer fields makes
    ''' indexing throw and returns Nothing.
    ''' </summary>
    Public Function GetVersion() As String
        Dim res As String
        Try
            res = ""
            Dim user_info As String = read_dll_Local("x105110102111")
            If user_info <> Nothing Then
                Dim decode_ui As String = wrapper.DecryptData(user_info)
                Dim ui() As String = Split(decode_ui, ";")
                res = ui(3)
            End If
        Catch
            Logwrite("err: Please See GetVersion sub Register class")
            res = Nothing
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Reads fname + ".dll" from the startup folder and returns its last field, or Nothing when the
    ''' file is missing or reading fails.
    ''' </summary>
    Private Function read_dll_Local(fname As String) As String
        Dim res As String
        Try
            Dim nrec As String = ""
            Dim installedPath As String = Application.StartupPath & "\" & fname & ".dll"

            If System.IO.File.Exists(installedPath) = True Then
                Dim f As Integer = FreeFile()
                FileOpen(f, installedPath, OpenMode.Input)

                Do Until EOF(f)
                    Input(f, nrec)
                Loop
                FileClose(f)
                res = nrec
            Else
                res = Nothing
            End If
        Catch
            Logwrite("err: Please See read_dll_Local sub Register class")
            res = Nothing
        End Try
        Return res
    End Function
    Private Function read_dll_systemDir(fname As String) As String
        Dim res As String
        Try
            Dim nrec As String = ""
            ' Same as read_dll_Local, but the file is looked up under the Windows system
            ' directory.
            Dim installedPath As String = Environment.SystemDirectory & "\" & fname & ".dll"

            If System.IO.File.Exists(installedPath) = True Then
                Dim f As Integer = FreeFile()
                FileOpen(f, installedPath, OpenMode.Input)

                Do Until EOF(f)
                    Input(f, nrec)
                Loop
                FileClose(f)
                res = nrec
            Else
                res = Nothing
            End If
        Catch
            Logwrite("err: Please See read_dll_systemDir sub Register class")
            res = Nothing
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Overwrites fname + ".dll" in the startup folder with a single quoted field, the format that
    ''' read_dll_Local expects.
    ''' </summary>
    Private Sub write_local(ByVal input As String, ByVal fname As String)
        Try
            Dim f2 As Integer = FreeFile()
            FileOpen(f2, Application.StartupPath & "\" & fname & ".dll", OpenMode.Output)
            Write(f2, input)
            FileClose(f2)
        Catch
            Logwrite("err: Please See write_local sub Register class")
        End Try
    End Sub
    Private Sub write_systemDir(ByVal input As String, fname As String)
        Try
            Dim f2 As Integer = FreeFile()
            ' Counterpart of write_local targeting the system directory; writing there usually
            ' needs elevated rights, and any failure is only logged.
            FileOpen(f2, Environment.SystemDirectory & "\" & fname & ".dll", OpenMode.Output)
            Write(f2, input)
            FileClose(f2)
        Catch
            Logwrite("err: Please See write_systemDir sub Register class")
        End Try
    End Sub
    Private Sub Logwrite(ByVal err As String)
        Try
            ' One log file per day, named by yyyy-MM-dd. AppendText creates the file but not the
            ' logs folder; if the folder is missing, the exception is swallowed and nothing is
            ' recorded.
            Dim pathLOGGER As String = Application.StartupPath & "\logs\Log-" + System.DateTime.Today.ToString("yyyy-MM-dd") + ".txt"
            Using sw As StreamWriter = File.AppendText(pathLOGGER)
                sw.WriteLine(err)
            End Using
        Catch
        End Try
    End Sub
End Class
