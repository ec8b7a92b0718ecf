' Holds the program's shared state as public fields on the main form, and the Conversion module
' holds price-conversion text. The form sets up the rate and price fields that Reports reads. The
' constructor only builds the designer controls, and the closing handler does nothing.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public DistVer As String = "00042"
    ''' <summary>
    ''' MaxIt sets the size of ASIN, SearchText, Mirror, Edit, Work, Items and Collection. VB bounds
    ''' are inclusive, so each gets 250001 elements. MaxIt must be declared above those arrays,
    ''' because field initializers run in order.
    ''' </summary>
    Public MaxIt As Integer = 250000
    ''' <summary>
    ''' This is a carriage return on its own, without a line feed.
    ''' </summary>
    Public CR As String = Chr(13)
    Public Q As String = Chr(34)
    ''' <summary>
    ''' S separates quoted fields. For example, Q &amp; "a" &amp; S &amp; "b" &amp; Q gives "a","b".
    ''' </summary>
    Public S As String = Q & "," & Q

    Public ImgPath As String = "http://www.collectibles-guide.example/mdp/"
    Public CollChoice(99)
    Public Cfg(25) As String
    ''' <summary>
    ''' Each array has bound 12, so it has thirteen slots, indexed 0 to 12.
    ''' </summary>
    Public XCategory(12), XManufacturer(12), XGroup(12), XName(12), XDetail(12), XVariation(12), XWave(12), XAsst(12), XPartNo(12), XUPC(12), XISBN(12), XNIS(12), XProduced(12), XNumbered(12), XYear(12), XExclusive(12), XLMC(12), XLWP(12), XMIP(12), XMISP(12) As String
    Public XDataC(12), XPhotoC(12), XBookNo(12), XPageNo(12), XImg(12), XImgAll(12), XRecNo(12), XCollNo(12), XAcq(12), XCollRec(12), XCnd1(12), XCnd2(12), XPaid(12), XURL(12), XNotes(12) As String
    Public CB(12) As Long
    Public CM(40000), CMG(40000), RVL(1500000), CatNames(15000), MfgNames(15000), GrpNames(15000) As String
    Public ASIN(MaxIt) As String
    Public SearchText(MaxIt), Mirror(MaxIt), Edit(MaxIt), Work(MaxIt) As Object
    Public Items(MaxIt), Collection(MaxIt), PassName(12) As String
    Public HC(12), HM(12), HG(12), HN(12), HV(12), HD(12), HX(12), TTPass(12) As String
    Public Local As Integer = 0
    Public KeyTest(6), DBKeyTest(6), PSKeyTest(6) As String
    Dim TempFolder As String = My.Computer.FileSystem.SpecialDirectories.Temp

    Public LogDupe As Integer = 0
    Public Logs(20) As Integer
    Public CommTalk As Integer = 0

    Public PC(23), GenAll(100) As String

    Public Bar As Long = 0

    Public ThreadCount As Integer = 0

    Public LogData, IPa, Datapath, Todday, ToddayLong, TodayCalc, RID, RegName, RegID, eaddress, CurrName, CountDown, Rate As String
    Public PhotoStatus, EU, RegStatus, FormBack, FormFlip, PassVar02, NeedReg As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

End Class

''' <summary>
''' Price conversion shared by Form1 and Reports: the converted price texts, the InStr position of
''' their decimal point, and the exchange rate text.
''' </summary>
Public Module Conversion
    Public LMCcvt, LWPcvt, MIPcvt, MISPcvt, CVal As String
    Public CVTx As Integer
End Module
