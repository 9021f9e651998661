' Offers a menu that toggles whether this executable starts at Windows logon, by adding or
' removing a value under the machine-wide Run key, and also has about and exit items. On load it
' reads the key to set the shared startup flag and the toggle caption, then shows the menu and
' Form1. Each toggle writes the key, then reads it again so that the flag and caption follow the
' registry.
Imports Microsoft.Win32


Public Class Panel
    ''' <summary>
    ''' Values under this Run key start the program at Windows logon. It is opened read-only, which any
    ''' user may do; the menu item opens it writable to add and delete the value.
    ''' </summary>
    Const RunKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
    ''' <summary>
    ''' This handle is opened once at construction and replaced by a writable one on the first
    ''' toggle, so later checks read through whichever handle was opened last.
    ''' </summary>
    Dim regKey As RegistryKey = Registry.LocalMachine.OpenSubKey(RunKey)
    Const KeyName As String = "BrinoDor Takip Programı"
    ''' <summary>
    ''' The stored value is the full path of the running executable.
    ''' </summary>
    Dim KeyValue As String = System.Windows.Forms.Application.ExecutablePath
    ''' <summary>
    ''' This mirrors whether the value exists, and it decides both the caption and the direction of
    ''' the next toggle.
    ''' </summary>
    Dim startup As Boolean = False

    Private Sub Panel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This runs before the menu is shown, so the caption already matches the registry.
        startup_buton_control()
        ContextMenuStrip1.Show()
        Form1.Show()
    End Sub

    Sub startup_buton_control()
        Try
            ' A missing value makes GetValue return Nothing, so ToString throws and the catch
            ' treats it as absent.
            Dim deger As String = regKey.GetValue(KeyName).ToString()
            startup = True
        Catch ex As Exception
            startup = False
        End Try
        If startup = True Then
            ProgramıBaşlangıcaEkleToolStripMenuItem.Text = "Başlangıçtan Kaldır"
        Else
            ProgramıBaşlangıcaEkleToolStripMenuItem.Text = "Başlangıca Ekle"
        End If
    End Sub

    Private Sub ProgramıBaşlangıcaEkleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgramıBaşlangıcaEkleToolStripMenuItem.Click
        Try
            regKey = Registry.LocalMachine.OpenSubKey(RunKey, True)
        Catch ex As Exception
            ' Only an administrator may write under HKEY_LOCAL_MACHINE.
            MsgBox(ex.Message, vbOKOnly Or vbCritical, "İşlem Başarısız")
            Return
        End Try
        ' The direction comes from the flag cached by the last check, not from a fresh read.
        If startup = False Then
            regKey.SetValue(KeyName, KeyValue, RegistryValueKind.String)
            MsgBox("Program Başlangıca Eklendi", vbOKOnly Or vbInformation, "İşlem Başarılı")
        Else
            ' Passing False means no exception is raised if the value is already gone.
            regKey.DeleteValue(KeyName, False)
            MsgBox("Program Başlangıçtan Kaldırıldı", vbOKOnly Or vbInformation, "İşlem Başarılı")
        End If
        ' The key is read again so that the flag and caption reflect the write.
        startup_buton_control()
    End Sub

    Private Sub HakkındaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HakkındaToolStripMenuItem.Click
        MessageBox.Show _
        ("Bu Program BrinoDor sitesi için Hazırlanmıştır", "Hakkında", _
         MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ÇıkışToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÇıkışToolStripMenuItem.Click
        Application.Exit()
    End Sub
End Class
