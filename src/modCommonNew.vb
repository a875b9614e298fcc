Imports System.Management
Imports System.Text
Imports System.Net
Imports System.IO
Imports System.Security.Cryptography
Imports Microsoft.Win32

Module modCommonNew

    Public Const NO_ERROR As Int32 = 0

    Public Declare Function SendARP Lib "iphlpapi.dll" (
    DestIP As UInt32,
    SrcIP As UInt32,
    pMacAddr As Byte(),
    ByRef PhyAddrLen As Integer) As Integer

    'remoteIP로 MAC 주소 읽기
    Function getRemoteMacAddress(ByVal sRemoteIP As String, ByRef sRemoteMacAddress As String) As Boolean
        ' ret holds the SendARP status, where 0 (NO_ERROR) means the ARP lookup succeeded and Len
        ' was set to the bytes written.
        Dim ret As Integer = 1
        ' A malformed IP makes IPAddress.Parse throw; the exception is swallowed,
        ' sRemoteMacAddress keeps its incoming value and False is returned.
        Try
            Dim DestAddr As UInt32
            Dim ipInfo As System.Net.IPAddress = Net.IPAddress.Parse(sRemoteIP)
            DestAddr = ipInfo.Address
            ' Byte(6) sets the upper bound to 6, so the buffer holds 7 bytes and Len starts at 7.
            Dim MacAddr As Byte() = New Byte(6) {}
            Dim Len As Integer = MacAddr.Length
            ret = modCommonNew.SendARP(DestAddr, 0, MacAddr, Len)
            ' The Len bytes found are formatted as hyphen-separated hex pairs, for example
            ' "00-1A-2B-3C-4D-5E"; a failed lookup leaves sRemoteMacAddress as it was.
            If ret = NO_ERROR Then sRemoteMacAddress = BitConverter.ToString(MacAddr, 0, Len)
        Catch ex As Exception
        End Try

        Return ret = NO_ERROR

    End Function

    Function getRemoteMacAddressFromName(ByVal computerName As String, ByVal APPPATH As String) As String
        Dim ip As System.Net.IPAddress
        Dim mac As String = ""

        ' Asks ARP for the first IPv4 address the name resolves to; this throws if the name has
        ' none, and gives "" if the lookup fails.
        ip = Dns.GetHostAddresses(computerName).First(Function(a) a.AddressFamily = Sockets.AddressFamily.InterNetwork)
        getRemoteMacAddress(ip.ToString(), mac)
        ' Uppercase hex with no separators, for example "001A2B3C4D5E".
        getRemoteMacAddressFromName = mac.Replace("-", "")
    End Function

    '- 만약, Shell하고 다른 매체로의 출력이 커서 크리티컬한 문제가 발생할 시,  
    '   이방법을 가능한 덜 사용하려 했으나 대화형 방식을 보내는 기능을 사용하도록 했음.
    'Shell명령어 분리수행 순서
    '1) 출력하던 문서는 명령어 쪽과 파라메터 부분에 ";"(Comma)로 분리 되어 있음,
    '2) 분리하여 Shell 명령어를 BatFile로 만듦
    '3) BatFile로 만든 문자열을 Shell실행
    '4) 실행이 끝나면 BatFile을 삭제

    Private Sub batFileMake(ByVal batFile As String, ByVal cmdStr As String)
        Dim sFileInfo() As Byte
        Dim fStream As FileStream
        Try
            ' Encoding.Default is the system ANSI code page, which a batch file run by cmd
            ' expects.
            sFileInfo = System.Text.Encoding.Default.GetBytes(cmdStr)

            ' Append creates the file if it is missing, so repeated calls add to the same batch
            ' file.
            fStream = New FileStream(batFile, FileMode.Append)
            fStream.Write(sFileInfo, 0, sFileInfo.Length)
            fStream.Close()
        Catch ioe As IOException
            MsgBox(ioe.ToString)
            Exit Sub
        Finally
        End Try
    End Sub

    Private Function textFileRead(ByVal txtFile As String) As String
        Return FileToRecord(txtFile)
    End Function

    Private Function FileToRecord(ByVal txtFile As String) As String
        Dim fStream As FileStream
        Dim sb() As Byte
        Dim FileSize As Integer
        Dim Position As Integer

        Try
            ' Any exception, including a missing file, makes the function return "", the same as
            ' for an empty file.
            fStream = New FileStream(txtFile, FileMode.Open, FileAccess.Read)
            ' For an empty file this is ReDim sb(-1), an empty array, so the loop is skipped and
            ' "" is returned.
            ReDim sb(CInt(fStream.Length - 1))
            FileSize = CInt(fStream.Length)
            Position = 0

            ' Read may return fewer bytes than asked, so reading loops until the buffer is full or
            ' the stream ends.
            Do While (FileSize > 0)
                Dim SizeRead As Integer = fStream.Read(sb, Position, FileSize)
                If SizeRead = 0 Then
                    Exit Do
                End If
                Position = (Position + SizeRead)
                FileSize = (FileSize - SizeRead)
            Loop
            fStream.Close()
            FileToRecord = System.Text.Encoding.Default.GetString(sb)
        Catch ex As Exception
            FileToRecord = ""
        End Try
    End Function

    Public Sub PrintSettingRead(ByVal Prt As Object, ByVal tappPath As String, ByRef Cnt1 As String, ByRef Cnt2 As String)
        'Printer의 기본값을 A4용지로 설정한다.
        Prt.ScaleLeft = 0 '<- 사용하는 프린터드라이버에 따라서 길.
        Prt.ScaleTop = 0
        ' A scale of 210 x 297 makes one unit equal one millimetre on an A4 page.
        Prt.ScaleHeight = 297 'A4길이
        Prt.ScaleWidth = 210 'A4폭

        'App.Path  삭제, 전역변수로 변환
        Dim vFile As String
        vFile = tappPath & "\SuClient.ini"

        Cnt1 = CStr(Val(modCommon1.IniFile_Read(vFile, "YongsuPageSetup", "가로칸수")))
        Cnt2 = CStr(Val(modCommon1.IniFile_Read(vFile, "YongsuPageSetup", "세로칸수")))
        Dim Top_space As String, Left_space As String
        '여백
        Top_space = CStr(Val(IniFile_Read(vFile, "YongsuPageSetup", "위여백")))
        Left_space = CStr(Val(IniFile_Read(vFile, "YongsuPageSetup", "왼쪽여백")))
        ' Val turns a missing or non-numeric entry into 0, which leaves the margin at 0.
        If Val(Left_space) <> 0 Then
            ' A negative origin shifts drawing inward; a left margin of 15 gives ScaleLeft -15, so
            ' x=0 prints 15 mm from the edge.
            Prt.ScaleLeft = -(Left_space)
        End If
        If Val(Top_space) <> 0 Then
            Prt.ScaleTop = -(Top_space)
        End If
    End Sub

End Module
