Imports Microsoft.Win32
Imports RSS_Reader

' The tests share the forms, the settings and the registry of one process.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class PanelTests
    Const RunKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
    Const KeyName As String = "BrinoDor Takip Programı"

    Sub New()
        ' Mono reads its registry from this folder; Windows always has the Run key, a new folder doesn't.
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "registry"))
        Registry.LocalMachine.CreateSubKey(RunKey).Close()
        RSS_Reader.My.MySettings.Default("RssAdresi") = Path.Combine(Path.GetTempPath(), "yok.xml")
    End Sub

    ''' <summary>Runs action; when a dialog titled caption opens, presses its first button and counts it.</summary>
    Shared Function Answered(caption As String, action As Action) As Integer
        Dim count As Integer = 0
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = caption)
                                   If box Is Nothing Then Return
                                   count += 1
                                   box.Controls.OfType(Of Button)().First().PerformClick()
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return count
    End Function

    Shared Function RunValue() As Object
        Using key = Registry.LocalMachine.OpenSubKey(RunKey)
            Return key.GetValue(KeyName)
        End Using
    End Function

    <Fact>
    Sub StartupItemFollowsTheRunValue()
        Using key = Registry.LocalMachine.OpenSubKey(RunKey, True)
            key.SetValue(KeyName, "eski")
        End Using
        Using panel As New Panel()
            panel.Show()
            Dim item = panel.ProgramıBaşlangıcaEkleToolStripMenuItem
            Assert.Equal("Başlangıçtan Kaldır", item.Text)

            Assert.Equal(1, Answered("İşlem Başarılı", AddressOf item.PerformClick))
            Assert.Null(RunValue())
            Assert.Equal("Başlangıca Ekle", item.Text)

            Assert.Equal(1, Answered("İşlem Başarılı", AddressOf item.PerformClick))
            Assert.Equal(Application.ExecutablePath, RunValue())
            Assert.Equal("Başlangıçtan Kaldır", item.Text)
        End Using
    End Sub

    <Fact>
    Sub AboutShowsItsMessage()
        Using panel As New Panel()
            panel.Show()
            Assert.Equal(1, Answered("Hakkında", AddressOf panel.HakkındaToolStripMenuItem.PerformClick))
        End Using
    End Sub

    <Fact>
    Sub ExitClosesEveryForm()
        Dim panel As New Panel()
        panel.Show()
        Assert.True(Application.OpenForms.OfType(Of Form1)().Any())
        panel.ÇıkışToolStripMenuItem.PerformClick()
        Assert.Empty(Application.OpenForms)
        ' Takes the quit message that Application.Exit leaves, so the next test's dialogs stay open.
        Application.DoEvents()
    End Sub
End Class
