' Shows a 0–100 volume track bar with its value in a label. Each scroll updates the label, sets
' the player volume through mpSetVolume and restarts Timer1. The form therefore stays open while
' the user keeps dragging, and closes one timer interval after the last scroll. VolumeChangingFlag
' is True from Load until that final tick.
Imports System.Windows.Forms

Public Class VolumeSlider
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

    End Sub

    'フォームのデータはこのプロパティを介してコントロールとやりとりします。
    Public Property Volume() As Integer
        Get
            Return Me.TrackBar1.Value
        End Get
        Set(ByVal Value As Integer)
            ' Any value outside 0–100 sets the bar and label to 100, so -5 or 150 both show 100.
            If Value < 0 OrElse Value > 100 Then
                Me.TrackBar1.Value = 100
                Me.Label1.Text = "100"
            Else
                Me.TrackBar1.Value = Value
                Me.Label1.Text = CType(Value, String)
            End If
        End Set
    End Property

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Stopping and then starting the timer restarts its countdown, so the close is pushed back
        ' on every scroll.
        Me.Timer1.Stop()
        Me.Label1.Text = sender.value
        mpSetVolume(sender.value)
        ' 特定の時間中はボリュームをコントロールする
        Me.Timer1.Start()

    End Sub

    Private Sub VolumeSlider_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Size = New Size(160, 36)
        VolumeChangingFlag = True
        Me.Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        VolumeChangingFlag = False
        Me.Close()
    End Sub
End Class
