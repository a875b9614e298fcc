Imports cspModCommon
Imports MySql.Data.MySqlClient

' Against the MariaDB database that SuClient.ini beside the program names (README).
Public Class ProgramSetupTests
    Implements IDisposable

    Private ReadOnly iniFile As String

    Public Sub New()
        ' Each test gets a fresh folder holding the database settings copied from the test output
        ' folder.
        Dim folder As String = NewBasePath()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SuClient.ini"), Path.Combine(folder, "SuClient.ini"))
        iniFile = folder & "\SuClient.ini"
        ' Opening the screen once sets modCommon.myCon, which Query needs. Emptying baselist and
        ' kt then starts every test with no options and no rooms.
        Open("준비", "01").Dispose()
        Query("DELETE FROM baselist")
        Query("DELETE FROM kt")
    End Sub

    ''' <summary>
    ''' Closes the connection that the last Open left in modCommon.myCon.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        modCommon.myCon.Close()
    End Sub

    ' Starts the screen the way the program does and shows it.
    Private Function Open(ByVal pName As String, ByVal programNum As String) As frmProgramSetup
        ' ProgramSetupOpen replaces modCommon.myCon with a newly opened connection, so the
        ' previous one is closed first or it would stay open with nothing referring to it.
        If modCommon.myCon IsNot Nothing Then modCommon.myCon.Close()
        Dim frm As frmProgramSetup = modMain.ProgramSetupOpen(pName, programNum)
        frm.Show()
        Return frm
    End Function

    Private Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim command As New MySqlCommand(sql, modCommon.myCon)
        For i As Integer = 0 To values.Length - 1
            command.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Dim table As New DataTable
        Call New MySqlDataAdapter(command).Fill(table)
        Return table
    End Function

    Private Sub AddOption(ByVal code As String)
        ' The code fills the second and third columns both; e.g. AddOption("JW") inserts ('JS',
        ' 'JW', 'JW').
        Query("INSERT INTO baselist VALUES ('JS', @p0, @p0)", code)
    End Sub

    Private Function HasOption(ByVal code As String) As Boolean
        ' True only for exactly one matching row, so a duplicated row also gives False.
        Return Query("SELECT * FROM baselist WHERE bl_gubun = 'JS' AND bl_code = @p0", code).Rows.Count = 1
    End Function

    Private Sub AddRoom(ByVal code As String, ByVal name As String, ByVal kita As String, ByVal username As String)
        ' The columns go in table order: code, name, program number, and a user name whose first
        ' character the screen reads as the auto-reception flag.
        Query("INSERT INTO kt VALUES (@p0, @p1, @p2, @p3)", code, name, kita, username)
    End Sub

    Private Function Usernames() As String
        ' The names are joined in kt_code order, e.g. "1all,1kim,1lee,1park".
        Return String.Join(",", Query("SELECT kt_username FROM kt ORDER BY kt_code").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
    End Function

    <Fact>
    Public Sub OpeningReadsTheIntervalAndTheQueueFlags()
        ' With a JW row and no BR row, the completed-patients box opens checked and the hold box
        ' unchecked. With no interval in SuClient.ini the box shows 60, and with no QR row the QR
        ' box stays hidden.
        AddOption("JW")
        Dim frm As frmProgramSetup = Open("접수", "01")
        Assert.Equal(60, frm.txtCheckTerm.Value)
        Assert.False(frm.HoldPatientsCheckBox.Checked)
        Assert.True(frm.CompletedPatientsCheckBox.Checked)
        Assert.False(frm.chkQRCode.Visible)
        ' The title puts a space between the program name and 기타설정, while the ini section read
        ' below joins them as 접수기타설정.
        Assert.Equal("접수 기타설정", frm.Text)
        frm.Close()

        modCommon1.IniFile_Write(iniFile, "접수기타설정", "체크주기(분)", "15")
        Assert.Equal(15, Open("접수", "01").txtCheckTerm.Value)
    End Sub

    ''' <summary>
    ''' An interval of 0 is saved as 60, and 30 as itself. Checking hold adds the BR row and
    ''' unchecking completed removes the JW row. 자동로그인 is written as 1 though the test never sets
    ''' it, and with the QR box hidden no QR key is written.
    ''' </summary>
    <Theory>
    <InlineData(0, "60")>
    <InlineData(30, "30")>
    Public Sub SaveWritesTheIntervalAndTheQueueFlags(ByVal interval As Integer, ByVal saved As String)
        AddOption("JW")
        Dim frm As frmProgramSetup = Open("접수", "01")
        frm.txtCheckTerm.Value = interval
        frm.HoldPatientsCheckBox.Checked = True
        frm.CompletedPatientsCheckBox.Checked = False
        frm.cmdSave.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.Equal(saved, modCommon1.IniFile_Read(iniFile, "접수기타설정", "체크주기(분)"))
        Assert.Equal("1", modCommon1.IniFile_Read(iniFile, "접수기타설정", "자동로그인"))
        Assert.True(HasOption("BR"))
        Assert.False(HasOption("JW"))
        Assert.Equal("", modCommon1.IniFile_Read(iniFile, "접수기타설정", "QR코드연동사용"))
    End Sub

    <Fact>
    Public Sub TheQROptionShowsAndSavesWhenItsRowIsPresent()
        ' The QR row makes the box and its label visible, and the ini value 1 checks the box. Each
        ' save writes 0 or 1, and the next opening reads it back.
        AddOption("QR")
        modCommon1.IniFile_Write(iniFile, "접수기타설정", "QR코드연동사용", "1")
        Dim frm As frmProgramSetup = Open("접수", "01")
        Assert.True(frm.chkQRCode.Visible)
        Assert.True(frm.lblQRCode.Visible)
        Assert.True(frm.chkQRCode.Checked)
        frm.chkQRCode.Checked = False
        frm.cmdSave.PerformClick()
        Assert.Equal("0", modCommon1.IniFile_Read(iniFile, "접수기타설정", "QR코드연동사용"))

        frm = Open("접수", "01")
        Assert.False(frm.chkQRCode.Checked)
        frm.chkQRCode.Checked = True
        frm.cmdSave.PerformClick()
        Assert.Equal("1", modCommon1.IniFile_Read(iniFile, "접수기타설정", "QR코드연동사용"))
    End Sub

    <Fact>
    Public Sub RadiologyRoomsOfProgram05SetAndSaveTheAutoReceptionFlag()
        ' Only rows of program 05 other than 1900 (전체) reach the list. Each shows the last two
        ' digits of its code and its name, e.g. 1901 as 01 일반촬영실; 1903 belongs to program 01 and
        ' is left out.
        AddRoom("1900", "전체", "05", "1all")
        AddRoom("1901", "일반촬영실", "05", "0kim")
        AddRoom("1902", "CT실", "05", "1lee")
        AddRoom("1903", "초음파실", "01", "1park")
        Dim frm As frmProgramSetup = Open("방사선", "05")
        Assert.True(frm.pnlBang.Visible)
        Assert.False(frm.pnlTerm.Visible)
        Assert.False(frm.QueuePanel.Visible)
        Assert.Equal(2, frm.cmbBang.Items.Count)
        Assert.StartsWith("01 일반촬영실", frm.cmbBang.Items(0).ToString())

        ' Selecting a room sets the check box from the first character of its user name: 1lee
        ' checks it and 0kim clears it.
        frm.cmbBang.SelectedIndex = 1
        Assert.True(frm.ChkAuto.Checked)
        frm.cmbBang.SelectedIndex = 0
        Assert.False(frm.ChkAuto.Checked)
        frm.ChkAuto.Checked = True
        ' Save rewrites that first character for the selected room only, turning 0kim into 1kim
        ' and leaving the other rows as they were. No interval is written for this program.
        frm.cmdSave.PerformClick()
        Assert.Equal("1all,1kim,1lee,1park", Usernames())
        Assert.Equal("", modCommon1.IniFile_Read(iniFile, "방사선기타설정", "체크주기(분)"))
    End Sub

    <Fact>
    Public Sub OtherProgramsHideTheRoomsAndLeaveThemAlone()
        ' For program 01 the room panel stays hidden and the list stays empty. So the checked box
        ' has no room to save into, and kt is left as it was.
        AddRoom("1901", "일반촬영실", "05", "0kim")
        Dim frm As frmProgramSetup = Open("접수", "01")
        Assert.False(frm.pnlBang.Visible)
        Assert.True(frm.pnlTerm.Visible)
        Assert.Equal(0, frm.cmbBang.Items.Count)
        frm.ChkAuto.Checked = True
        frm.cmdSave.PerformClick()
        Assert.Equal("0kim", Usernames())
    End Sub

    <Fact>
    Public Sub CancelSavesNothing()
        ' Cancel writes nothing: the BR row stays, no JW row appears and the ini gets no interval.
        AddOption("BR")
        Dim frm As frmProgramSetup = Open("접수", "01")
        frm.txtCheckTerm.Value = 10
        frm.HoldPatientsCheckBox.Checked = False
        frm.CompletedPatientsCheckBox.Checked = True
        frm.cmdCancel.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.True(HasOption("BR"))
        Assert.False(HasOption("JW"))
        Assert.Equal("", modCommon1.IniFile_Read(iniFile, "접수기타설정", "체크주기(분)"))
    End Sub

End Class
