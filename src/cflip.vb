Option Compare Text
Public Class cflip
    ''' <summary>
    ''' The seed is the current tick count reduced modulo Integer.MaxValue so that CInt receives a
    ''' value within Integer range.
    ''' </summary>
    Dim objRandom As New Random(CInt(DateTime.Now.Ticks Mod Integer.MaxValue))
    Dim rand As New TrueRandom
    Private numnames As Decimal
    Private theme As Integer
    Public Function flip() As Integer
        ' The upper bound of Next is exclusive, so the result is 0 or 1 with equal chance.
        Return objRandom.Next(0, 2)
    End Function
    ''' <summary>
    ''' Each tick shows one of six coin frames. After 20 counted ticks an outcome is drawn, and the
    ''' animation keeps cycling until it reaches the matching face. That is frame 0 for heads or
    ''' frame 3 for tails. All three Static counters survive between ticks and between flips.
    ''' </summary>
    Private Sub tmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr.Tick
        Static ch As String = "" '(head or tail?)
        Static cs As Integer = 0 '(state of coin)
        Static cx As Integer = 0 '(wait for the coin to flip)
        ' cx is not reset when the timer stops, so ticks counted while the coin was landing carry
        ' into the next flip.
        If cx = 20 Then
            Select Case flip()
                Case 1
                    ch = "h"
                Case 0
                    ch = "t"
            End Select
            cx = 0
        End If
        cs = cs + 1
        ' This wraps cs into the range 0 to 5, so the six frames repeat in order.
        If cs = 6 Then cs = 0
        With piccoin
            Select Case cs
                Case 0
                    .Image = My.Resources.ResourceManager.GetObject("head_")
                    If ch = "h" Then
                        ch = ""
                        Label1.Text = "It's Heads!"
                        ' This centres the label horizontally in the form's client area.
                        Label1.Left = (Me.ClientRectangle.Width / 2) - (Label1.Width / 2)
                        tmr.Stop()
                        Exit Sub
                    End If
                Case 1
                    .Image = My.Resources.ResourceManager.GetObject("fl1")
                Case 2
                    .Image = My.Resources.ResourceManager.GetObject("fl2")
                Case 3
                    .Image = My.Resources.ResourceManager.GetObject("tail")
                    If ch = "t" Then
                        ch = ""
                        Label1.Text = "It's Tails!"
                        Label1.Left = (Me.ClientRectangle.Width / 2) - (Label1.Width / 2)
                        tmr.Stop()
                        Exit Sub
                    End If
                Case 4
                    .Image = My.Resources.ResourceManager.GetObject("fl3")
                Case 5
                    .Image = My.Resources.ResourceManager.GetObject("fl4")
            End Select

        End With
        cx = cx + 1
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The animation resumes from whatever frame and counters the last flip left behind.
        tmr.Start()
        Label1.Text = ""
    End Sub

    Private Sub cflip_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

End Class
