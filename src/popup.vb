''' <summary>
''' Animates a notification window at the bottom-right of the primary screen's working area. On load
''' it is placed there and shrunk by 98 pixels, and the acilis timer grows it upward while fading it
''' in. At 0.98 opacity, bekleyis waits one interval, then kapanis shrinks and fades it until it
''' closes. Each timer stops itself before starting the next. Clicking Panel3 opens Form1.link only
''' if it is an absolute http or https address.
''' </summary>
Public Class popup
    Dim x As Integer
    Dim y As Integer
    Private Sub acilis_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles acilis.Tick
        Me.Opacity = Me.Opacity + 0.02
        Me.Height = Me.Height + 2
        Me.Top = Me.Top - 2
        ' Starting from zero opacity, it takes 49 ticks to reach 0.98, and 49 × 2 grows the window
        ' back by exactly the 98 pixels removed on load.
        If Me.Opacity >= 0.98 Then
            acilis.Stop()
            bekleyis.Start()
        End If
    End Sub

    Private Sub bekleyis_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bekleyis.Tick
        x = Me.Top
        y = Me.Left
        bekleyis.Stop()
        kapanis.Start()
    End Sub

    Private Sub popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any step that fails is skipped, and the load continues.
        On Error Resume Next
        Me.TopMost = True
        Me.ShowInTaskbar = False
        Me.Top = Screen.PrimaryScreen.WorkingArea.Height - Me.Height
        Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
        Me.Height = Me.Height - 98
        Me.Top = Me.Top + 98
        acilis.Start()
    End Sub

    Private Sub kapanis_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kapanis.Tick
        Me.Opacity = Me.Opacity - 0.02
        Me.Height = Me.Height - 2
        Me.Top = Me.Top + 2
        ' Form.Opacity clamps values below zero to zero, so repeated subtraction ends at exactly
        ' zero.
        If Me.Opacity = 0 Then
            kapanis.Stop()
            Me.Close()
        End If
    End Sub

    Private Sub Panel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel3.Click
        Dim adres As Uri = Nothing
        ' Relative or malformed strings and any other scheme do nothing.
        If Uri.TryCreate(Form1.link, UriKind.Absolute, adres) AndAlso _
           (adres.Scheme = Uri.UriSchemeHttp OrElse adres.Scheme = Uri.UriSchemeHttps) Then
            Process.Start(adres.AbsoluteUri)
        End If
    End Sub

End Class
