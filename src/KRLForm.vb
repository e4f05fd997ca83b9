' Drives the eight relay outputs of one USB device through TUSBKDIO calls and shows their states
' as lamp images on a Windows Forms panel. SetId must be called first: it stores the device ID,
' does a trial read and, only if that read succeeds, draws the lamps and starts a 100 ms timer.
' Each timer tick checks the device, hides the form on error, and otherwise re-reads the output
' byte to refresh all eight lamps. Each ON/OFF button writes one bit through TUSBKRL_BitSet and
' leaves the lamp change to the next tick.
Option Strict Off
Option Explicit On 
Imports System.IO.File
Imports KxxRLSample.TUSBKDIO
Namespace KxxRLSample
Partial Public Class KRLForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only by SetId and passed to every device call. It stays 0 until SetId runs, and the
    ''' timer is not started before then.
    ''' </summary>
    Private DevId As Integer             'デバイスID
    Private DOUTStatus(1) As Byte        '2byte「接点入力」
    Private RLOFLG As Integer            'OFFラベルフラグ
    Private RLOUT() As CheckBox          'RLOUT（リレー出力）コントロール配列
    Private RLST() As Label
    Private DevStatus(15) As Boolean     '電源有無

    Private IdDevForm(15) As KRLForm     'フォームのインスタンスを格納する配列

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加してください。

    End Sub

    'フォームに外部から渡されたデバイスIDをセットする。
    Public Sub SetId(ByVal Id As Short)
        Dim Result As Integer = 0
        Dim DIO As Byte = 0

        ' For Id 3 the caption becomes "ID = 3  Panel".
        DevId = Id
        Text = "ID = " & DevId & "  Panel"

        'I/Oチェック（ボタンの表示）
        Result = TUSBKDIO.TUSBKRL_Read(DevId, DIO)
        'エラーの場合フォームを閉じる
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Me.Close()
            Exit Sub
        End If

        ' IoCheck does its own read rather than reusing DIO, so the lamps here come from a second
        ' read.
        Call IoCheck()
        ' The 100 ms interval sets how soon a lamp reflects a button press or an outside change.
        Timer1.Interval = 100
        Timer1.Enabled = True
    End Sub
    '初期設定として画面の止まっている各ボタンをI/Oチェックする。
    Private Sub IoCheck()
        ' Bit n of the byte read controls lamp n+1: a set bit shows image 0 and a clear bit shows
        ' image 1. For example, DIO = &H05 gives image 0 on lamps 1 and 3 and image 1 on the other
        ' six.
        Dim DIO As Byte = 0

        'I/Oチェック（ボタンの表示）
        Dim result As Short
        result = TUSBKRL_Read(DevId, DIO)
        ' A failed read leaves every lamp as it was.
        If result <> 0 Then
            Exit Sub
        End If

        ' The And gives an Integer that is used as a Boolean. Option Strict Off allows this, and
        ' any nonzero result counts as True.
        If DIO And &H1 Then
            Me.RLLED1.Image = Me.ImageList1.Images(0)
        Else
            Me.RLLED1.Image = Me.ImageList1.Images(1)
        End If
        If DIO And &H2 Then
            Me.RLLED2.Image = Me.ImageList1.Images(0)
        Else
            Me.RLLED2.Image = Me.ImageList1.Images(1)
        End If
        If DIO And &H4 Then
            Me.RLLED3.Image = Me.ImageList1.Images(0)
        Else
            Me.RLLED3.Image = Me.ImageList1.Images(1)
        End If
        If DIO And &H8 Then
            Me.RLLED4.Image = Me.ImageList1.Images(0)
        Else
            Me.RLLED4.Image = Me.ImageList1.Images(1)
        End If

        If DIO And &H10 Then
            Me.RLLED5.Image = Me.ImageList1.Images(0)
        Else
            Me.RLLED5.Image = Me.ImageList1.Images(1)
        End If
        If DIO And &H20 Then
            Me.RLLED6.Image = Me.ImageList1.Images(0)
        Else
            Me.RLLED6.Image = Me.ImageList1.Images(1)
        End If
        If DIO And &H40 Then
            Me.RLLED7.Image = Me.ImageList1.Images(0)
        Else
            Me.RLLED7.Image = Me.ImageList1.Images(1)
        End If
        If DIO And &H80 Then
            Me.RLLED8.Image = Me.ImageList1.Images(0)
        Else
            Me.RLLED8.Image = Me.ImageList1.Images(1)
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ErrChk As Integer = 0
        ' A nonzero check result hides the form but does not close it or stop the timer. Ticks
        ' keep calling TUSBKRL_Chk while the form is hidden, and lamp refreshes resume once it
        ' returns 0 again.
        ErrChk = TUSBKDIO.TUSBKRL_Chk(DevId)
        If ErrChk <> 0 Then
            ' The lamps are not refreshed on this path.
            Me.Hide()
            Exit Sub
        End If
        'I/Oチェック（ボタンの表示）
        Call IoCheck()
    End Sub

    '継電器（RL1)の設定
    Private Sub RLON1_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs) Handles RLON1.Click
        Dim Result As Short
        ' The second argument is the zero-based relay number and the third is 1 for on and 0 for
        ' off, as the matching ON/OFF pairs show. RL1 therefore uses relay 0. The lamp is not set
        ' here and changes only on the next tick's read.
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H0, &H1)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub
    Private Sub RLOFF1_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs)   Handles RLOFF1.Click
        Dim Result As Short
        ' Same relay as RLON1 with value 0. A failure shows the error and leaves the relay and
        ' lamp unchanged.
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H0, &H0)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub
    '継電器（RL2)の設定
    Private Sub RLON2_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs)   Handles RLON2.Click
        Dim Result As Short
        ' RL2 maps to relay number 1; every later pair adds one, up to RL8 at 7.
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H1, &H1)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub
    Private Sub RLOFF2_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs)  Handles RLOFF2.Click
        Dim Result As Short
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H1, &H0)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub

    '継電器（RL3)の設定
    Private Sub RLON3_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs)  Handles RLON3.Click
        Dim Result As Short
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H2, &H1)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub
    Private Sub RLOFF3_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs)   Handles RLOFF3.Click
        Dim Result As Short
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H2, &H0)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub

    '継電器（RL4)の設定
    Private Sub RLON4_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs)   Handles RLON4.Click
        Dim Result As Short
        ' Relay 3 on. The matching off handler below is named ROFF4 but uses the same relay
        ' number.
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H3, &H1)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub
    Private Sub ROFF4_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs)  Handles ROFF4.Click
        Dim Result As Short
        ' Relay 3 off. This pair's handler names break the RLONx/RLOFFx pattern, so name-based
        ' searches will miss it.
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H3, &H0)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub

    '継電器（RL5)の設定
    Private Sub RLON5_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs)  Handles RLON5.Click
        Dim Result As Short
        ' Relay 4, shown by lamp RLLED5 through bit &H10.
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H4, &H1)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub
    Private Sub RLOFF5_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs)  Handles RLOFF5.Click
        Dim Result As Short
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H4, &H0)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub

    '継電器（RL6)の設定
    Private Sub RLON6_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs)  Handles RLON6.Click
        Dim Result As Short
        ' Relay 5, shown by lamp RLLED6 through bit &H20.
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H5, &H1)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub
    Private Sub RLOFF6_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs)  Handles RLOFF6.Click
        Dim Result As Short
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H5, &H0)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub

    '継電器（RL7)の設定
    Private Sub RLON7_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs)  Handles RLON7.Click
        Dim Result As Short
        ' Relay 6, shown by lamp RLLED7 through bit &H40.
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H6, &H1)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub
    Private Sub RLOFF7_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs)  Handles RLOFF7.Click
        Dim Result As Short
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H6, &H0)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub

    '継電器（RL8)の設定
    Private Sub RLON8_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs)  Handles RLON8.Click
        Dim Result As Short
        ' Relay 7 is the highest number used. It maps to bit &H80 and lamp RLLED8 in IoCheck.
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H7, &H1)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If

    End Sub
    Private Sub RLOFF8_Click(ByVal sender As System.Object, ByVal _
    e As System.EventArgs) Handles RLOFF8.Click
        Dim Result As Short
        ' After a successful write, the lamp for RL8 updates within one timer interval unless the
        ' next device check fails.
        Result = TUSBKDIO.TUSBKRL_BitSet(DevId, &H7, &H0)
        If Result <> 0 Then
            Call TUSBKDIO.TUSBKRL_ErrorDisp(Result)
            Exit Sub
        End If
    End Sub

End Class
End Namespace
