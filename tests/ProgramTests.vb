''' <summary>
''' The program as a user runs it: Form1 loads the driver and polls the units, and opens a KRLForm
''' panel for each unit that answers.
''' </summary>
Public Class ProgramTests
    Implements IDisposable

    ''' <summary>
    ''' A new Form1 for each test. It does nothing until a test calls Show.
    ''' </summary>
    Private ReadOnly Main As New Form1

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Only visible KRLForms count, because hidden panels can stay in OpenForms.
    ''' </summary>
    Private Function VisiblePanels() As List(Of KRLForm)
        Return Application.OpenForms.OfType(Of KRLForm)().Where(Function(p) p.Visible).ToList()
    End Function

    ''' <summary>
    ''' The match is on the caption, so ID 3 gives "ID = 3  Panel" with two spaces. SingleOrDefault
    ''' throws if two visible panels share an ID.
    ''' </summary>
    Private Function Panel(ByVal id As Short) As KRLForm
        Return VisiblePanels().SingleOrDefault(Function(p) p.Text = "ID = " & id & "  Panel")
    End Function

    ''' <summary>
    ''' Attaches only this unit, then pumps until Form1's polling opens a panel for it.
    ''' </summary>
    Private Function OpenPanelFor(ByVal id As Short) As KRLForm
        Plug(id)
        Main.Show()
        Assert.True(PumpUntil(Function() Panel(id) IsNot Nothing))
        Return Panel(id)
    End Function

    <Fact>
    Public Sub StartLoadsTheDriverAndStartsPolling()
        ' Unit 0 reports code 2 before Show and code 6 after it, with nothing attached. Show
        ' therefore loads the driver, and an absent unit then reports 6.
        Plug()
        Assert.Equal(2S, TUSBKDIO.TUSBKRL_Chk(0))
        Main.Show()
        Assert.Equal(6S, TUSBKDIO.TUSBKRL_Chk(0))
        Assert.True(Main.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub PollingOpensAPanelPerAttachedUnitAndFollowsPlugging()
        ' The panels follow the attached list. Removing 3 hides only its panel, and adding 3 back
        ' opens it again.
        Plug(0, 3)
        Main.Show()
        Assert.True(PumpUntil(Function() VisiblePanels().Count = 2))
        Assert.Equal({"ID = 0  Panel", "ID = 3  Panel"}, VisiblePanels().Select(Function(p) p.Text).OrderBy(Function(t) t))

        Plug(0)
        Assert.True(PumpUntil(Function() Panel(3) Is Nothing))
        Assert.NotNull(Panel(0))

        Plug(0, 3)
        Assert.True(PumpUntil(Function() Panel(3) IsNot Nothing))
    End Sub

    <Fact>
    Public Sub LampsShowTheUnitsBits()
        Dim p = OpenPanelFor(0)
        ' &H5 has bits 0 and 2 set, so lamps 1 and 3 light. The lamps change only when the timer
        ' polls, so the test waits for RLLED3.
        TUSBKDIO.TUSBKRL_Set(0, &H5)
        Dim lamps = {p.RLLED1, p.RLLED2, p.RLLED3, p.RLLED4, p.RLLED5, p.RLLED6, p.RLLED7, p.RLLED8}
        Assert.True(PumpUntil(Function() IsLit(p.ImageList1, p.RLLED3)))
        Assert.Equal({True, False, True, False, False, False, False, False}, lamps.Select(Function(l) IsLit(p.ImageList1, l)))
    End Sub

    <Fact>
    Public Sub OnAndOffButtonsSwitchTheirChannel()
        Dim p = OpenPanelFor(0)
        TUSBKDIO.TUSBKRL_Set(0, &H0)

        ' The write is checked at once, without pumping. The lamp is checked only after a tick has
        ' run. &H8 is bit 3, channel 4.
        p.RLON4.PerformClick()
        Assert.Equal(&H8, UnitByte(0))
        Assert.True(PumpUntil(Function() IsLit(p.ImageList1, p.RLLED4)))

        p.ROFF4.PerformClick()
        Assert.Equal(&H0, UnitByte(0))
        Assert.True(PumpUntil(Function() Not IsLit(p.ImageList1, p.RLLED4)))
    End Sub

    <Fact>
    Public Sub EndButtonClosesStopsPollingAndUnloadsTheDriver()
        OpenPanelFor(0)
        ' After EndBtn, Form1 is disposed, polling has stopped, and unit 0 reports code 2 again,
        ' as it did before Show.
        Main.EndBtn.PerformClick()
        Assert.True(Main.IsDisposed)
        Assert.False(Main.Timer1.Enabled)
        Assert.Equal(2S, TUSBKDIO.TUSBKRL_Chk(0))
    End Sub

    <Fact>
    Public Sub PanelWhoseFirstReadFailsShowsTheMessageAndCloses()
        ' The driver is loaded but nothing is attached, and this panel is opened without Form1.
        ' SetId's failed read shows exactly one box, the same text the theory expects for code 6,
        ' and the panel is disposed.
        Plug()
        TUSBKDIO.TUSBKRL_Load()
        Dim p As New KRLForm
        Dim messages = MessagesOf(Sub()
                                      p.Show()
                                      p.SetId(5)
                                  End Sub)
        Assert.Equal({"デバイスが見つかりませんでした"}, messages)
        Assert.True(p.IsDisposed)
    End Sub

    ''' <summary>
    ''' Each code shows exactly one message box with its own text, and MessagesOf closes it.
    ''' </summary>
    <Theory>
    <InlineData(&H0, "正常に終了しました")>
    <InlineData(&H2, "ドライバが初期化されていません")>
    <InlineData(&H6, "デバイスが見つかりませんでした")>
    <InlineData(&H8, "パラメータエラー")>
    <InlineData(&H9, "USB通信エラー")>
    <InlineData(&H63, "不明なエラーです")>
    Public Sub ErrorDispShowsTheMessageForEachCode(ByVal code As Short, ByVal expected As String)
        Assert.Equal({expected}, MessagesOf(Sub() TUSBKDIO.TUSBKRL_ErrorDisp(code)))
    End Sub
End Class
