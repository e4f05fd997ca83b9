''' <summary>
''' The C# panel KDIOForm, opened as a caller does it: Show, then SetId.
''' </summary>
Public Class KDIOFormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets a fresh, unshown panel, and
    ''' Dispose removes it afterwards.
    ''' </summary>
    Private ReadOnly Panel As New KDIOForm

    Public Sub New()
        ' Only unit 2 is attached, and the driver is loaded before any test runs, so reads and
        ' writes on unit 2 return 0.
        Plug(2)
        TUSBKDIO.TUSBKRL_Load()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' The byte is written before Show and SetId so that SetId has a known value to copy into the
    ''' controls.
    ''' </summary>
    Private Sub OpenWith(ByVal unit As Byte)
        TUSBKDIO.TUSBKRL_Set(2, unit)
        Panel.Show()
        Panel.SetId(2)
    End Sub

    <Fact>
    Public Sub SetIdCopiesTheUnitsByteIntoBoxesAndLabels()
        ' &H5 has bits 0 and 2 set, so only the first and third boxes are checked and labelled
        ' "On". Reading leaves the unit's byte unchanged.
        OpenWith(&H5)
        Dim boxes = {Panel.RLOUT0, Panel.RLOUT1, Panel.RLOUT2, Panel.RLOUT3, Panel.RLOUT4, Panel.RLOUT5, Panel.RLOUT6, Panel.RLOUT7}
        Dim labels = {Panel.RLST0, Panel.RLST1, Panel.RLST2, Panel.RLST3, Panel.RLST4, Panel.RLST5, Panel.RLST6, Panel.RLST7}
        Assert.Equal({True, False, True, False, False, False, False, False}, boxes.Select(Function(b) b.Checked))
        Assert.Equal({"On", "Off", "On", "Off", "Off", "Off", "Off", "Off"}, labels.Select(Function(l) l.Text))
        Assert.Equal(&H5, UnitByte(2))
    End Sub

    <Fact>
    Public Sub TickingABoxWritesItsBit()
        OpenWith(&H0)
        ' A click changes CheckState; Mono's Checked setter doesn't raise CheckStateChanged.
        Panel.RLOUT5.CheckState = CheckState.Checked
        ' RLOUT5 maps to bit 5, which is &H20 (32).
        Assert.Equal(&H20, UnitByte(2))
        Panel.RLOUT5.CheckState = CheckState.Unchecked
        Assert.Equal(&H0, UnitByte(2))
    End Sub

    <Fact>
    Public Sub OnAndOffButtonsSwitchOneBitAtOnce()
        OpenWith(&H5)
        ' The buttons count from 1. RLON2 sets bit 1, so &H5 becomes &H7, and RLOFF1 clears bit 0,
        ' so &H7 becomes &H6.
        Panel.RLON2.PerformClick()
        Assert.Equal(&H7, UnitByte(2))
        Panel.RLOFF1.PerformClick()
        Assert.Equal(&H6, UnitByte(2))
    End Sub

    <Fact>
    Public Sub BatchModeWritesAllEightOnlyOnButton1()
        OpenWith(&H5)
        ' While CheckBox1 is ticked, the button clicks write nothing, so the byte stays at &H5.
        ' Button1 then writes &H82, which is bit 1 from RLON2 plus bit 7 from RLON8.
        Panel.CheckBox1.Checked = True
        Panel.RLON2.PerformClick()
        Panel.RLON8.PerformClick()
        Panel.RLOFF1.PerformClick()
        Assert.Equal(&H5, UnitByte(2))
        Panel.Button1.PerformClick()
        Assert.Equal(&H82, UnitByte(2))
    End Sub

    <Fact>
    Public Sub UnitThatStopsAnsweringHidesThePanel()
        OpenWith(&H0)
        ' Plug() with no IDs detaches every unit. The panel notices only on a timer tick, so the
        ' test pumps messages until it hides.
        Plug()
        Assert.True(PumpUntil(Function() Not Panel.Visible))
    End Sub

    <Fact>
    Public Sub TickWithOutputZeroOnSetsTheFirstLamp()
        Dim ticks = 0
        OpenWith(&H1)
        ' This handler is added after OpenWith, so a count above zero means Timer1 has ticked
        ' while byte &H1 was on the unit.
        AddHandler Panel.Timer1.Tick, Sub() ticks += 1
        Assert.True(PumpUntil(Function() ticks > 0))
        Assert.NotNull(Panel.RLLED1.Image)
    End Sub
End Class
