' Polls sixteen device slots every half second and shows a panel form for each slot whose check
' succeeds. Load calls TUSBKRL_Load and creates one panel per slot. Each timer tick tests unopened
' slots with TUSBKRL_Chk, opening a panel when it returns 0. Close stops the timer, then calls
' TUSBKRL_Unload.
Namespace KxxRLSample
Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        '
        ' Windows フォーム デザイナで必要です。
        '
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' DevStatus(i) is True while slot i's panel is open; indices run 0 to 15.
    ''' </summary>
    Private DevStatus(15) As Boolean
    Private IdDevForm(15) As KRLForm


    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer

        TUSBKDIO.TUSBKRL_Load()
        For i = 0 To 15
            DevStatus(i) = False
            IdDevForm(i) = New KRLForm
        Next
        Timer1.Interval = 500
        Timer1.Enabled = True
    End Sub

    Private Sub Form1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Dim i As Integer

        ' Stopping the timer first keeps a tick from calling the library after TUSBKRL_Unload.
        Timer1.Enabled = False
        For i = 0 To 15
            IdDevForm(i) = Nothing
        Next
        TUSBKDIO.TUSBKRL_Unload()
    End Sub

    Private Sub OpenPanel(ByVal Id As Short)
        IdDevForm(Id).Show()
        IdDevForm(Id).SetId(Id)
        DevStatus(Id) = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i As Short

        For i = 0 To 15
            If DevStatus(i) = False Then
                If TUSBKDIO.TUSBKRL_Chk(i) = 0 Then
                    OpenPanel(i)
                End If
            Else
                ' A hidden panel frees its slot, so the next tick checks that device again and
                ' reopens the panel if the check returns 0.
                If IdDevForm(i).Visible = False Then
                    DevStatus(i) = False
                End If
            End If
        Next
    End Sub

    Private Sub EndBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndBtn.Click
        Me.Close()
    End Sub

End Class
End Namespace
