Public Class Form1
    ''' <summary>
    ''' The link of the newest item shown so far; popup opens it when clicked.
    ''' </summary>
    Public link As String

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        haber_kontrol()
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        haber_kontrol()
    End Sub

    ''' <summary>
    ''' Reads the feed and shows popup when its newest (first) item is not the one shown last.
    ''' A feed that can't be read or parsed is left for the next tick.
    ''' </summary>
    Sub haber_kontrol()
        Try
            Dim rss As New XmlDocument()
            rss.Load(My.Settings.RssAdresi)
            Dim haber As XmlNode = rss.SelectSingleNode("/rss/channel/item")
            Dim yeni As String = haber.SelectSingleNode("link").InnerText
            If yeni = link Then Exit Sub
            popup.LinkLabel1.Text = haber.SelectSingleNode("title").InnerText
            Dim resim As XmlNode = haber.SelectSingleNode("enclosure/@url")
            If resim IsNot Nothing Then popup.PictureBox1.Load(resim.Value)
            link = yeni
            popup.Show()
        Catch ex As Exception
        End Try
    End Sub
End Class
