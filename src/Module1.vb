''' <summary>
''' Provides shared helpers for a Windows Forms app: reading and writing INI values through the
''' Win32 profile API, DES encryption of strings to and from Base64, random characters, and bulk
''' colour and language changes on the default Form1 instance's controls. It also builds an
''' 18-character machine code from WMI processor and memory data, reads network time from an HTTP
''' Date header, and converts digit strings to English words. NumtoEn splits a number into
''' three-digit groups and passes each to GetHundreds, which calls GetTens and GetDigit. GeneraterSN
''' fills the shared Machno array before joining it. Worker threads started by Main each wait on the
''' shared Vox voice's speech-complete event.
''' </summary>
Module Module1

    ''' <summary>
    ''' ANSI profile reader; ReadOneString relies on the call writing the found value,
    ''' null-terminated, into the buffer string it passes.
    ''' </summary>
    Private Declare Function GetPrivateProfileString _
                    Lib "kernel32" Alias "GetPrivateProfileStringA" _
                   (ByVal lpApplicationName As String, _
                    ByVal lpKeyName As String, _
                    ByVal lpDefault As String, _
                    ByVal lpReturnedString As String, _
                    ByVal nSize As Integer, _
                    ByVal lpFileName As String) As Long
    Private Declare Function GetWindowsDirectory _
                   Lib "kernel32" Alias "GetWindowsDirectoryA" _
                  (ByVal lpBuffer As String, _
                   ByVal nSize As Long) As Long
    Private Declare Function GetPrivateProfileString _
                  Lib "kernel32" Alias "GetPrivateProfileStringA" _
                 (ByVal lpApplicationName As String, _
                  ByVal lpKeyName As String, _
                  ByVal lpDefault As String, _
                  ByVal lpReturnedString As String, _
                  ByVal nSize As Long, _
                  ByVal lpFileName As String) As Long
    ''' <summary>
    ''' ANSI profile writer; it returns nonzero on success, which WriteOneString turns into its own
    ''' result.
    ''' </summary>
    Private Declare Function WritePrivateProfileString _
                Lib "kernel32" Alias "WritePrivateProfileStringA" _
               (ByVal lpApplicationName As String, _
                ByVal lpKeyName As String, _
                ByVal lpString As String, _
                ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Writes one key into the given section of an INI file and reports success as a Long.
    ''' </summary>
    Public Function WriteOneString(ByVal section As String, ByVal key As String, ByVal value As String, ByVal filename As String) As Long

        ' The value is passed with an explicit terminating null, and the API reads the string only
        ' up to the first null.
        Dim temp As String = value + Chr(0)
        ' The comparison yields a Boolean, and VB converts True to -1 when storing it in a Long,
        ' so success returns -1 and failure returns 0.
        WriteOneString = WritePrivateProfileString(section, key, temp, filename) <> 0
    End Function
    ''' <summary>
    ''' Reads one key from an INI file into a fixed 1000-character buffer and returns the text up to
    ''' the terminator, trimmed of spaces.
    ''' </summary>
    Public Function ReadOneString(ByVal section As String, ByVal key As String, ByVal Filename As String) As String

        ' The buffer length must match the nSize argument of 1000 passed below, so the API never
        ' writes past the string.
        Dim temp As String = New String(" "c, 1000)
        Dim temp1 As String = ""
        Dim length As Integer
        Call GetPrivateProfileString(section, key, temp1, temp, 1000, Filename)
        ' InStr is 1-based, so for a stored value "abc" the null sits at position 4 and Left(temp,
        ' 3) returns "abc".
        length = InStr(temp, Chr(0))
        ReadOneString = Trim(Left(temp, length - 1))

    End Function
    ''' <summary>
    ''' Draws one digit and one uppercase letter every time, then a coin flip picks which is
    ''' returned; no return type is declared, so the result is typed Object.
    ''' </summary>
    Public Function GenerateNoOrLetter()

        Dim generation As Random = New Random
        ' Random.Next excludes the upper bound, so 48–57 gives the ASCII digits 0–9 and 65–90
        ' gives A–Z.
        Dim Number As String = ChrW(generation.Next(48, 58))
        Dim Letter As String = ChrW(generation.Next(65, 91))
        Dim NoOrLetter As String
        If generation.Next(0, 2) = 0 Then
            NoOrLetter = Number
        Else
            NoOrLetter = Letter
        End If
        Return NoOrLetter
    End Function
    ''' <summary>
    ''' Encrypts a string with DES (CBC mode and PKCS7 padding are the provider defaults) and
    ''' returns Base64; empty or missing key and IV fall back to fixed strings.
    ''' </summary>
    Public Function EncryptDes(SourceStr As String, Optional ByVal myKey As String = "", Optional ByVal myIV As String = "") As String
        If String.IsNullOrEmpty(myKey) Then myKey = "KEY_HERE"
        If String.IsNullOrEmpty(myIV) Then myIV = "IV__HERE"

        Dim EncryptCsp As New Security.Cryptography.DESCryptoServiceProvider()

        ' DES needs an 8-byte key and IV, so each string must encode to exactly 8 UTF-8 bytes, or
        ' setting the property throws.
        EncryptCsp.Key = Text.Encoding.UTF8.GetBytes(myKey)
        EncryptCsp.IV = Text.Encoding.UTF8.GetBytes(myIV)

        Dim MStream As New IO.MemoryStream()
        Dim CStream As New Security.Cryptography.CryptoStream(MStream, EncryptCsp.CreateEncryptor(), Security.Cryptography.CryptoStreamMode.Write)
        ' The writer encodes the text as UTF-8 before it reaches the encryptor.
        Dim SWriter As New IO.StreamWriter(CStream)
        SWriter.Write(SourceStr)
        ' The writer must be flushed before FlushFinalBlock; otherwise characters still buffered
        ' in it never reach the cipher.
        SWriter.Flush()
        ' FlushFinalBlock pads and writes the last block; a 5-byte input becomes 8 cipher bytes,
        ' which Base64 renders as 12 characters.
        CStream.FlushFinalBlock()
        MStream.Flush()

        ' GetBuffer can return more bytes than were written, so only the first Length bytes are
        ' encoded.
        Return Convert.ToBase64String(MStream.GetBuffer(), 0, MStream.Length)

    End Function
    ''' <summary>
    ''' Reverses EncryptDes: it Base64-decodes the input, decrypts it with the same key and IV
    ''' defaults and reads the plaintext back as text.
    ''' </summary>
    Public Function DecryptDes(SourceStr As String, Optional ByVal myKey As String = "", Optional ByVal myIV As String = "") As String
        ' Null or empty input is returned as is, without being decoded.
        If String.IsNullOrEmpty(SourceStr) Then
            Return SourceStr
        End If
        If String.IsNullOrEmpty(myKey) Then myKey = "KEY_HERE"
        If String.IsNullOrEmpty(myIV) Then myIV = "IV__HERE"
        Dim DecryptCSP As New Security.Cryptography.DESCryptoServiceProvider
        DecryptCSP.Key = Text.Encoding.UTF8.GetBytes(myKey)
        DecryptCSP.IV = Text.Encoding.UTF8.GetBytes(myIV)
        ' Input that is not valid Base64 throws here, before any decryption starts.
        Dim bytes As Byte() = Convert.FromBase64String(SourceStr)
        ''解密过程
        Dim MStream As New IO.MemoryStream(bytes)
        Dim CStream As New Security.Cryptography.CryptoStream(MStream, DecryptCSP.CreateDecryptor, Security.Cryptography.CryptoStreamMode.Read)
        Dim SReader As New IO.StreamReader(CStream)
        ' The padding is checked as the stream is read, so a wrong key or IV usually throws a
        ' CryptographicException here rather than returning garbage.
        Return SReader.ReadToEnd()
    End Function
    ''' <summary>
    ''' Applies one background colour to a fixed group of Form1 buttons, working on the form's
    ''' default instance.
    ''' </summary>
    Public Sub SettingButtonColor(ByVal sender As Color)
        Form1.Button1.BackColor = sender
        Form1.Button5.BackColor = sender
        Form1.Button6.BackColor = sender
        Form1.Button7.BackColor = sender
        Form1.Button8.BackColor = sender
        Form1.Button9.BackColor = sender
        Form1.Button3.BackColor = sender
        Form1.Button4.BackColor = sender
        Form1.Button10.BackColor = sender
        Form1.Button11.BackColor = sender
        Form1.Button14.BackColor = sender
        Form1.Button21.BackColor = sender
        Form1.Button34.BackColor = sender
        Form1.Button18.BackColor = sender
        Form1.Button17.BackColor = sender
        Form1.Button20.BackColor = sender
        Form1.Button41.BackColor = sender
        Form1.Button46.BackColor = sender
        Form1.Button47.BackColor = sender
        Form1.Button48.BackColor = sender
        Form1.Button49.BackColor = sender
        Form1.Button50.BackColor = sender
        Form1.Button51.BackColor = sender
    End Sub
    ''' <summary>
    ''' Applies one background colour to a second, separate group of Form1 buttons, Button23 through
    ''' Button32.
    ''' </summary>
    Public Sub SettingShowButtonColor(ByVal sender As Color)

        Form1.Button23.BackColor = sender
        Form1.Button24.BackColor = sender
        Form1.Button25.BackColor = sender
        Form1.Button26.BackColor = sender
        Form1.Button27.BackColor = sender
        Form1.Button28.BackColor = sender
        Form1.Button29.BackColor = sender
        Form1.Button30.BackColor = sender
        Form1.Button31.BackColor = sender
        Form1.Button32.BackColor = sender
    End Sub
    ''' <summary>
    ''' Switches Form1 captions and label fonts between two languages: 0 gives Chinese text with a
    ''' Chinese font, 1 gives English with Times New Roman, and any other value changes nothing.
    ''' </summary>
    Public Sub SettingButtonLang(ByVal sender As Integer)

        Dim myfont As New Font("Times New Roman", 9, FontStyle.Regular)
        Dim mycfont As New Font("仿宋_GB2312", 9, FontStyle.Regular)
        Select Case sender
            Case 0

                ' The ampersand before a character marks it as the button's keyboard mnemonic, so
                ' this button responds to Alt+1.
                Form1.Button9.Text = "生成随机数    &1"
                Form1.Button5.Text = "生成随机日期  &2"
                Form1.Button6.Text = "生成随机时间  &3"
                Form1.Button7.Text = "生成字母/数字 &4"
                Form1.Button8.Text = "生成电话号码  &5"
                Form1.Button41.Text = "加减乘除运算  &6"
                ' Button34 is set only in this case, so switching to 1 leaves whatever caption it
                ' already had.
                Form1.Button34.Text = "ty/teen"
                Form1.Button3.Text = "暂停 &Q"
                Form1.Button4.Text = "继续 &W"
                Form1.Button11.Text = "停止 &S"
                Form1.Button21.Text = "开始阅读 &A"

                Form1.Label1.Font = mycfont
                Form1.Label2.Font = mycfont
                Form1.Label3.Font = mycfont
                Form1.Label5.Font = mycfont
                Form1.Label21.Font = mycfont
                Form1.Label22.Font = mycfont
                Form1.Label7.Font = mycfont
                Form1.Label8.Font = mycfont
                Form1.RadioButton1.Font = mycfont
                Form1.Label1.Text = "整数"
                Form1.Label2.Text = "小数"
                Form1.Label3.Text = "位数"
                Form1.Label5.Text = "年份"
                Form1.Label21.Text = "时间"
                Form1.Label22.Text = "数字"
                Form1.Label7.Text = "字母"
                Form1.Label8.Text = "位数"
                Form1.RadioButton1.Text = "全部"
                Form1.Label9.Text = "慢"
                Form1.Label10.Text = "快"

            Case 1
                Form1.Button9.Text = "Decimal  &1"
                Form1.Button5.Text = "Date  &2"
                Form1.Button6.Text = "Time  &3"
                Form1.Button7.Text = "Word/No.  &4"
                Form1.Button8.Text = "Phone No.  &5"
                Form1.Button41.Text = "Calculation  &6"

                Form1.Button3.Text = "Pause  &Q"
                Form1.Button4.Text = "Resume &S"
                Form1.Button11.Text = "Stop  &S"
                Form1.Button21.Text = "Read  &A"

                Form1.Label1.Font = myfont
                Form1.Label2.Font = myfont
                Form1.Label3.Font = myfont
                Form1.Label5.Font = myfont
                Form1.Label21.Font = myfont
                Form1.Label22.Font = myfont
                Form1.Label7.Font = myfont
                Form1.Label8.Font = myfont
                Form1.RadioButton1.Font = myfont
                Form1.Label1.Text = "Integer"
                Form1.Label2.Text = "Dec"
                Form1.Label3.Text = "Range"
                Form1.Label5.Text = "Range"
                Form1.Label21.Text = "Minute"
                Form1.Label22.Text = "No."
                Form1.Label7.Text = "Word"
                Form1.Label8.Text = "Longth"
                Form1.RadioButton1.Text = "All"
                Form1.Label9.Text = "Slow"
                Form1.Label10.Text = "Fast"
        End Select
    End Sub
    Public Sub Mode(ByVal sender As Integer)
        Dim lang As Integer = sender
        Select Case lang
            Case 0

            Case 1


        End Select
    End Sub
    ''' <summary>
    ''' Builds an 18-character code from fixed letters, characters near the end of the processor ID
    ''' and characters near the end of the total memory figure, and shows it in TextBox6.
    ''' </summary>
    Public Sub GeneraterSN()
        Dim SN As String = ""
        Dim CPUID As String = ""
        Dim mos As Management.ManagementObjectSearcher = New Management.ManagementObjectSearcher("SELECT * FROM Win32_Processor")
        Dim datelong As Integer
        ' If several processors are returned, the value from the last one is kept.
        For Each MyReturn As Management.ManagementObject In mos.Get
            CPUID = MyReturn("ProcessorId")

        Next MyReturn


        Dim memory As String = ""
        Dim objWMIService As Management.ManagementObjectSearcher = New Management.ManagementObjectSearcher("select * from Win32_ComputerSystem")
        For Each objItem As Object In objWMIService.Get

            memory = objItem("TotalPhysicalMemory")
        Next
        Machno(1) = "o"
        Machno(4) = "E"
        ' The processor ID must have at least five characters; for "ABCDEF" (length 6), slots 13,
        ' 3, 5 and 10 get F, D, B and C.
        If CPUID <> "" Then
            datelong = Len(CPUID)
            Machno(13) = CPUID(datelong - 1)
            Machno(3) = CPUID(datelong - 3)
            Machno(5) = CPUID(datelong - 5)
            Machno(10) = CPUID(datelong - 4)
        Else
            Machno(13) = "z"
            Machno(3) = "v"
            Machno(5) = "j"
            Machno(10) = "R"
        End If
        Machno(2) = "Z"
        Machno(6) = "A"
        Machno(9) = "W"
        ' The integer 8 is stored in a String array, so the slot holds "8".
        Machno(11) = 8

        ' The memory string must have at least six characters, since the last read index is length
        ' - 6.
        If memory <> "" Then
            datelong = Len(memory)
            Machno(12) = memory(datelong - 1)
            Machno(7) = memory(datelong - 3)
            Machno(0) = memory(datelong - 5)
            Machno(8) = memory(datelong - 6)

        Else
            Machno(12) = "M"
            Machno(7) = "P"
            Machno(0) = "Q"
            Machno(8) = "9"
        End If
        Machno(14) = "i"
        Machno(15) = "E"
        Machno(16) = "N"
        Machno(17) = "S"

        ' Slots 0 to 17 are joined in index order, so each slot's position in the code is its
        ' array index.
        For datelong = 0 To 17
            SN = SN & Machno(datelong)
        Next

        Form1.TextBox6.Text = SN

    End Sub
    ''' <summary>
    ''' Gets the current time from the Date header of an HTTP response, converted to China Standard
    ''' Time; on any exception it returns a fixed fallback date.
    ''' </summary>
    Public Function Getnettime() As Date
        Try
            Dim myhr As Net.HttpWebRequest = Net.WebRequest.Create("http://www.baidu.com")
            ' Turning off redirects keeps the first response, whose headers already carry the Date
            ' value.
            myhr.AllowAutoRedirect = False '不跳转到该网址
            Using mywr As Net.HttpWebResponse = myhr.GetResponse
                ' The header is parsed with CDate, converted to UTC, formatted and parsed again,
                ' and then treated as UTC when converting to the China Standard Time zone.
                Dim mydate = mywr.Headers("Date").ToString
                '转本地  TimeZoneInfo.Utc.Id 格林时间的ID  "China Standard Time"上海所在时区
                Return TimeZoneInfo.ConvertTimeBySystemTimeZoneId(
                CDate(CStr(TimeZoneInfo.ConvertTimeToUtc(CDate(mydate)))), TimeZoneInfo.Utc.Id, "China Standard Time")
            End Using
        Catch ex As Exception
            ' The fallback string is converted implicitly to the Date return type.
            Return "1970/1/1 1:1:1"
        End Try
    End Function
    ''' <summary>
    ''' Shared speech voice; mythreadrun waits on its speech-complete event.
    ''' </summary>
    Public WithEvents Vox As SpeechLib.SpVoice = New SpeechLib.SpVoice
    Public InervalT As String = ". "
    ''' <summary>
    ''' Converts the integer part of a numeric string to English words, taking three digits at a
    ''' time from the right and adding a scale word for each group.
    ''' </summary>
    Public Function NumtoEn(ByVal MyNumber As String) As String
        Dim Temp, Dig, Text, Count
        Dim Place(9) As String
        Place(2) = " Thousand "
        Place(3) = " Million "
        Place(4) = " Billion "
        Place(5) = " Trillion "

        ' 保证用户输入的是数值
        MyNumber = Trim(Str(MyNumber))
        ' 如果小数点存在，则获取相应的整数             
        Dig = InStr(MyNumber, ".")
        ' A decimal point splits the string, and only the digits before it are passed to the word
        ' loop.
        If Dig > 0 Then
            '如果存在小数，把小数转为整数
            GetTens(Left(Mid(MyNumber, Dig + 1) & "00", 2))
            ' 然后把 MyNumber 设置为小数点前的整数部分
            MyNumber = Trim(Left(MyNumber, Dig - 1))
        End If

        ' Count picks the scale word, and Place(1) is Nothing, so the lowest group gets no suffix,
        ' the next gets " Thousand ", and so on.
        Count = 1
        ' For "1000000" the groups are 000, 000 and 1; zero groups return Nothing, which equals an
        ' empty string in VB, so the result is "One Million".
        Do While MyNumber <> ""
            ' 把整数部分的每三位划分到相应的处理函   
            Text = GetHundreds(Right(MyNumber, 3))
            ' 当时前三位时候是零则不添加它。此时刻有可能Text包括单词
            ' 如：" One Thousand". 相应的处理很容易，Place(Count)指定了每一位
            If Text <> "" Then Temp = Text & Place(Count) & Temp
            ' 假设 MyNumber 小于或者等于三位数，则设置它为空字符串（将退出循环） 
            If Len(MyNumber) > 3 Then
                ' The three digits just read are dropped from the right before the next group is
                ' read.
                MyNumber = Left(MyNumber, Len(MyNumber) - 3)
            Else
                MyNumber = ""
            End If
            ' 把计数加1，表示后面的三位
            Count = Count + 1
        Loop

        ' 返回结果
        Temp = Trim(Temp)
        ' A group with no hundreds digit starts with " And ", so "1234567" first gives "And One
        ' Million Two Hundred And Thirty Four Thousand…"; this step drops that leading "And".
        If Mid(Temp, 1, 3) = "And" Then Temp = Mid(Temp, 4)
        NumtoEn = Temp
    End Function

    ' =====================================================================
    ' Function: GetHundreds
    ' =====================================================================
    ' 获取传递参数三位的读法
    ' =====================================================================
    Public Function GetHundreds(ByVal MyNumber) As Object
        ' Reads one group of up to three digits, adding "Hundred" and "And" where needed; a zero
        ' group returns Nothing.
        Dim Result As String

        If Val(MyNumber) = 0 Then Return Nothing
        ' The group is padded to three digits, so "1" becomes "001" and each position can be read
        ' by Mid.
        MyNumber = Right("000" & MyNumber, 3)

        If Mid(MyNumber, 1, 1) <> "0" Then
            ' "And" follows "Hundred" only if the last two digits are not zero, so "105" gives
            ' "One Hundred And Five" and "300" gives "Three Hundred".
            Result = GetDigit(Mid(MyNumber, 1, 1)) & " Hundred" & If(Mid(MyNumber, 2) = "00", "", " And ")
        Else
            Result = " And "
        End If

        ' A nonzero tens digit sends both last digits to GetTens; otherwise only the units digit
        ' is read, so "040" gives " And Forty ".
        If Mid(MyNumber, 2, 1) <> "0" Then
            Result = Result & GetTens(Mid(MyNumber, 2))
        Else
            Result = Result & GetDigit(Mid(MyNumber, 3))
        End If
        Return Result
    End Function

    ' =====================================================================
    ' Function: GetTens
    ' =====================================================================
    ' 读取10到99
    ' =====================================================================
    Public Function GetTens(ByVal TensText) As Object
        ' Reads a two-digit string: 10–19 map to single words, and other values give a tens word
        ' with a trailing space followed by the units word.
        Dim Result As String
        Result = ""           ' 假设结果是零长度字符串。
        ' The first digit alone decides the teens case; "07" falls to the else branch, has no tens
        ' word and returns "Seven".
        If Val(Left(TensText, 1)) = 1 Then   ' 如果值大于等于10但小于二十。
            Select Case (Val(TensText))
                Case 10 : Result = "Ten"
                Case 11 : Result = "Eleven"
                Case 12 : Result = "Twelve"
                Case 13 : Result = "Thirteen"
                Case 14 : Result = "Fourteen"
                Case 15 : Result = "Fifteen"
                Case 16 : Result = "Sixteen"
                Case 17 : Result = "Seventeen"
                Case 18 : Result = "Eighteen"
                Case 19 : Result = "Nineteen"
            End Select
        Else                                 ' 如果值大于等于20.
            Select Case (Val(Left(TensText, 1)))
                ' 确定大于等于十位数值。
                Case 2 : Result = "Twenty "
                Case 3 : Result = "Thirty "
                Case 4 : Result = "Forty "
                Case 5 : Result = "Fifty "
                Case 6 : Result = "Sixty "
                Case 7 : Result = "Seventy "
                Case 8 : Result = "Eighty "
                Case 9 : Result = "Ninety "
            End Select
            Result = Result & GetDigit _
         (Right(TensText, 1))  ' 获取个位数的值。
        End If
        Return Result   ' 返回结果。
    End Function

    ' =====================================================================
    ' Function: GetDigit
    ' =====================================================================
    ' 获取当前位数的读法
    ' =====================================================================
    Public Function GetDigit(ByVal Digit) As Object


        ' Val maps the text to a number; 1–9 give a word, and zero or non-digit text gives an
        ' empty string, so zero units add nothing.
        Select Case (Val(Digit))
            Case 1 : Return "One"
            Case 2 : Return "Two"
            Case 3 : Return "Three"
            Case 4 : Return "Four"
            Case 5 : Return "Five"
            Case 6 : Return "Six"
            Case 7 : Return "Seven"
            Case 8 : Return "Eight"
            Case 9 : Return "Nine"
            Case Else : Return ""
        End Select

    End Function


    ''' <summary>
    ''' Eighteen slots, indexes 0 to 17, each filled by GeneraterSN before they are joined.
    ''' </summary>
    Public Machno(17) As String
    Public pcMemoryB As Long = 100

    ''' <summary>
    ''' Starts three threads on mythreadrun, each given a name, and then blocks until all three have
    ''' finished.
    ''' </summary>
    Public Sub Main()
        ''实例化对象
        Dim my线程1 As New System.Threading.Thread(AddressOf mythreadrun)
        Dim my线程2 As New System.Threading.Thread(AddressOf mythreadrun)
        Dim my线程3 As New System.Threading.Thread(AddressOf mythreadrun)
        my线程1.Start("线程1") '开始
        my线程2.Start("线程2") '开始
        my线程3.Start("线程3") '开始

        ''主进程等待所有线程执行完成

        my线程1.Join()

        ' The joins run in order, so Main returns only after the slowest thread ends, whichever
        ' that is.
        my线程2.Join()

        my线程3.Join()
    End Sub

    ''' <summary>
    ''' Win32 wait on a kernel handle; Timeout.Infinite is -1, which the API reads as an unlimited
    ''' wait.
    ''' </summary>
    Public Declare Function WaitForSingleObject Lib "kernel32" Alias "WaitForSingleObject" (ByVal hHandle As IntPtr, ByVal dwMilliseconds As Integer) As Integer

    ''' <summary>
    ''' Blocks the calling thread until the shared voice finishes speaking, then asks the open Form1
    ''' to focus Button21.
    ''' </summary>
    Public Sub mythreadrun(ByVal threadName As Object)
        ' A return of 0 means the speech-complete event was signaled.
        If WaitForSingleObject(Vox.SpeakCompleteEvent(), Threading.Timeout.Infinite) = 0 Then
            ' Form1's default instance is per thread, so the open window is found and its own
            ' thread focuses the button.
            Dim window As Form1 = Application.OpenForms("Form1")
            ' The null-conditional skips the call when no Form1 is open, and BeginInvoke queues
            ' the focus change without making this thread wait for the UI.
            window?.BeginInvoke(New MethodInvoker(Sub() window.Button21.Focus()))
        End If


    End Sub

End Module
