Imports System.Drawing
Imports System.Reflection
Imports RSS_Reader

Public Class Form1Tests
    ''' <summary>
    ''' Path of the feed file in the test folder; the constructor points the RssAdresi setting at
    ''' it, so haber_kontrol reads this local file.
    ''' </summary>
    ReadOnly feed As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "rss.xml")
    ReadOnly image As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "resim.png")

    ''' <summary>
    ''' Runs before each test and writes a 4x4 bitmap, so every item's enclosure URL names an image
    ''' that PictureBox1 can load.
    ''' </summary>
    Sub New()
        RSS_Reader.My.MySettings.Default("RssAdresi") = feed
        Using bitmap As New Bitmap(4, 4)
            bitmap.Save(image)
        End Using
    End Sub

    ''' <summary>
    ''' Items go in the order given, newest first; haber_kontrol reads only the first, so
    ''' WriteFeed("3", "2", "1") makes item 3 the newest.
    ''' </summary>
    Sub WriteFeed(ParamArray items As String())
        File.WriteAllText(feed, "<rss version=""2.0""><channel><title>BrinoDor</title>" &
            String.Concat(items.Select(Function(i) "<item><title>Haber " & i & "</title><link>http://localhost/" & i & "</link>" &
                                                   "<enclosure url=""" & New Uri(image).AbsoluteUri & """ type=""image/png"" /></item>")) &
            "</channel></rss>")
    End Sub

    ''' <summary>
    ''' SingleOrDefault throws when two popups are open, so each step closes the popup it showed.
    ''' </summary>
    Shared Function Shown() As popup
        Return Application.OpenForms.OfType(Of popup)().SingleOrDefault()
    End Function

    <Fact>
    Sub ShowsEachNewItemOnce()
        WriteFeed("2", "1")
        Using watcher As New Form1()
            ' Showing the form raises Load, which runs the first check.
            watcher.Show()
            Assert.Equal("http://localhost/2", watcher.link)
            Assert.Equal("Haber 2", Shown().LinkLabel1.Text)
            Assert.NotNull(Shown().PictureBox1.Image)
            Shown().Close()

            ' The newest link equals link, so the check exits before showing a popup.
            watcher.haber_kontrol()
            Assert.Null(Shown())

            ' Truncated XML fails to load; the exception is caught and link keeps its value.
            File.WriteAllText(feed, "<rss><channel><item>")
            watcher.haber_kontrol()
            Assert.Null(Shown())
            Assert.Equal("http://localhost/2", watcher.link)

            WriteFeed("3", "2", "1")
            watcher.haber_kontrol()
            Assert.Equal("http://localhost/3", watcher.link)
            Assert.Equal("Haber 3", Shown().LinkLabel1.Text)
            Shown().Close()
        End Using
    End Sub

    <Fact>
    Sub PopupOpensOnlyHttpLinks()
        ' OnClick is protected, so reflection raises Click on Panel3.
        Dim click = GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        Using box As New popup()
            For Each link In {"ftp://localhost/1", "haber/1", "file:///etc/hostname"}
                ' The popup's click reads link from the default Form1 instance; this loop passes
                ' only if none of these links throws.
                RSS_Reader.My.MyProject.Forms.Form1.link = link
                click.Invoke(box.Panel3, {EventArgs.Empty})
            Next
            ' Mono's Process.Start can't open a browser here: the exception shows that the click reached it.
            RSS_Reader.My.MyProject.Forms.Form1.link = "https://localhost/1"
            ' Invoke wraps the handler's exception in TargetInvocationException.
            Dim failure = Assert.Throws(Of TargetInvocationException)(Sub() click.Invoke(box.Panel3, {EventArgs.Empty}))
            Assert.IsType(Of ComponentModel.Win32Exception)(failure.InnerException)
        End Using
    End Sub
End Class
