''' <summary>
''' Checks Save and Cancel of frmPageSetup on each of its four tabs, and checks that both
''' PrintSettingRead routines read back what the first tab saved. xUnit builds a new instance for
''' each test, so the field initialiser gives every test its own empty program folder. The
''' constructor sets the section name and form name that Main would take from /page arguments.
''' SaveTab drives one tab through FormDriver and returns the caption of any message box. The tests
''' then read SuClient.ini in that folder, and its absence shows that nothing was saved.
''' </summary>
Public Class PageSetupTests

    Private ReadOnly folder As String = NewBasePath()
    Private ReadOnly iniFile As String = folder & "\SuClient.ini"

    ''' <summary>
    ''' Saves go to section YongsuPageSetup. The signature and prescription tabs write instead to
    ''' YongsuPageSetupA4, which is the section name joined to the form name.
    ''' </summary>
    Public Sub New()
        modCommon1.progName = "YongsuPageSetup"
        modCommon1.CherbangYangsik = "A4"
    End Sub

    ' Opens the screen on a tab, types the values into its boxes and clicks Save; returns the
    ' caption of the message box it showed, or "".
    Private Function SaveTab(ByVal tab As Integer, ByVal ParamArray typed() As String) As String
        Dim frm As New frmPageSetup
        frm.Show()
        frm.sTab.SelectedTabIndex = tab
        ' There is one row of boxes per tab index, in the order the typed values fill them; e.g.
        ' SaveTab(2, "40", "50", "60", "70") puts 40 in txtBarcodeTop and 70 in txtBarcodeWidth.
        Dim boxes()() As TextBox = {
            New TextBox() {frm.txtRow, frm.txtCol, frm.txtTop, frm.txtLeft},
            New TextBox() {frm.txtTop1, frm.txtLeft1},
            New TextBox() {frm.txtBarcodeTop, frm.txtBarcodeLeft, frm.txtBarcodeHeight, frm.txtBarcodeWidth},
            New TextBox() {frm.txtCbTop, frm.txtCbLeft}}
        For i As Integer = 0 To typed.Length - 1
            boxes(tab)(i).Text = typed(i)
        Next
        Return ClickClosingMessage(frm.cmdSave)
    End Function

    Private Function Saved(ByVal section As String, ByVal key As String) As String
        Return modCommon1.IniFile_Read(iniFile, section, key)
    End Function

    ''' <summary>
    ''' The folder starts empty, so the file exists only if some save wrote to it.
    ''' </summary>
    Private ReadOnly Property IniWritten As Boolean
        Get
            Return File.Exists(Path.Combine(folder, "SuClient.ini"))
        End Get
    End Property

    ''' <summary>
    ''' A first box of 131 is refused, and so is a second box of 105 with 132 in the first. Either
    ''' one brings up the message box with this caption and writes nothing; 132 and 104 pass in the
    ''' next test.
    ''' </summary>
    <Theory>
    <InlineData("131", "100")>
    <InlineData("132", "105")>
    Public Sub PageTabRefusesCountsOutsideTheirRanges(ByVal rows As String, ByVal cols As String)
        Assert.Equal("예 시 회 사", SaveTab(0, rows, cols, "1", "2"))
        Assert.False(IniWritten)
    End Sub

    <Fact>
    Public Sub PageTabSavesToTheProgramSection()
        Assert.Equal("", SaveTab(0, "132", "104", "10", "15"))
        ' The unit is written along with the four values, though no box holds it.
        Assert.Equal("1/100 inch", Saved("YongsuPageSetup", "단위"))
        Assert.Equal("132", Saved("YongsuPageSetup", "가로칸수"))
        Assert.Equal("104", Saved("YongsuPageSetup", "세로칸수"))
        Assert.Equal("10", Saved("YongsuPageSetup", "위여백"))
        Assert.Equal("15", Saved("YongsuPageSetup", "왼쪽여백"))
    End Sub

    <Fact>
    Public Sub SignatureTabSavesToTheProgramAndFormSection()
        SaveTab(1, "20", "30")
        Assert.Equal("20", Saved("YongsuPageSetupA4", "위"))
        Assert.Equal("30", Saved("YongsuPageSetupA4", "왼쪽"))
        ' The base section gets no 위 from this tab; that key there belongs to the barcode tab
        ' below.
        Assert.Equal("", Saved("YongsuPageSetup", "위"))
    End Sub

    <Fact>
    Public Sub BarcodeTabSavesToTheProgramSection()
        SaveTab(2, "40", "50", "60", "70")
        Assert.Equal("40", Saved("YongsuPageSetup", "위"))
        Assert.Equal("50", Saved("YongsuPageSetup", "왼쪽"))
        Assert.Equal("60", Saved("YongsuPageSetup", "높이"))
        Assert.Equal("70", Saved("YongsuPageSetup", "넓이"))
    End Sub

    <Fact>
    Public Sub PrescriptionPageTabSavesToTheProgramAndFormSection()
        ' -100 in the top box is accepted, while -101 in the left box is refused in the next test.
        Assert.Equal("", SaveTab(3, "-100", "100"))
        Assert.Equal("-100", Saved("YongsuPageSetupA4", "위여백"))
        Assert.Equal("100", Saved("YongsuPageSetupA4", "왼쪽여백"))
    End Sub

    <Fact>
    Public Sub PrescriptionPageTabRefusesAMarginOutsideTheRange()
        Assert.Equal("예 시 회 사", SaveTab(3, "0", "-101"))
        Assert.False(IniWritten)
    End Sub

    <Fact>
    Public Sub CancelWritesNothing()
        Dim frm As New frmPageSetup
        frm.Show()
        frm.txtRow.Text = "132"
        frm.txtCol.Text = "100"
        ' Cancel closes and disposes the form with no message box and leaves the file unwritten.
        frm.cmdCancel.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.False(IniWritten)
    End Sub

    ' What the printing code hands to PrintSettingRead.
    Public Class PrinterScale
        Public Property ScaleLeft As Double
        Public Property ScaleTop As Double
        Public Property ScaleWidth As Double
        Public Property ScaleHeight As Double
    End Class

    <Fact>
    Public Sub PrintSettingReadTakesTheCountsAndMarginsThePageTabSaved()
        ' Both modules read the same folder. The first box comes back in cols and the second in
        ' rows. The margins come back as negated origins: left 15 gives ScaleLeft -15 and top 12
        ' gives ScaleTop -12. Width and height stay 210 and 297 whatever the counts.
        SaveTab(0, "140", "100", "12", "15")
        Dim common As New PrinterScale, commonNew As New PrinterScale
        Dim cols As String = "", rows As String = "", colsNew As String = "", rowsNew As String = ""
        modCommon1.PrintSettingRead(common, folder, cols, rows)
        modCommonNew.PrintSettingRead(commonNew, folder, colsNew, rowsNew)
        Assert.Equal({"140", "100", "140", "100"}, {cols, rows, colsNew, rowsNew})
        For Each prt As PrinterScale In {common, commonNew}
            Assert.Equal(-15.0, prt.ScaleLeft)
            Assert.Equal(-12.0, prt.ScaleTop)
            Assert.Equal(210.0, prt.ScaleWidth)
            Assert.Equal(297.0, prt.ScaleHeight)
        Next
    End Sub

End Class
