''' <summary>
''' Installer options page of the preview, reached from the welcome or license page when
''' chkInstallerOptions is ticked. Load lists, already checked, the components the installer would
''' offer. Next always continues to page 3 inside installPreviewMain.
''' </summary>
Public Class installPreview25

    Public Sub New()
        InitializeComponent()
        ' The page joins the preview window before it is first shown, so it opens inside it.
        Me.MdiParent = installPreviewMain
    End Sub

    Private Sub installPreview25_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        installPreviewMain.pageHeader(Me, btnAbout, PictureBox1, Label1, Label2)

        ' The same components that innoScript writes in [components]: the theme always, the
        ' others only when their files are chosen.
        componentList.Items.Add("Theme", True)
        ' Logon is offered only when txtLogonSeven is filled and the chosen OS's logon program is
        ' in the Logon folder beside this program. Index 2 needs LogonApplicationSeven.exe, index
        ' 1 needs LogonApplicationVista.exe, and index 0 needs both LogonApplicationXP.exe and
        ' BmpResEditor.exe. Indexes 3 and 4 never add it.
        If (main.txtLogonSeven.Text <> "" And main.comboOS.SelectedIndex = 2 And System.IO.File.Exists(App_Path() & "Logon\" & "LogonApplicationSeven.exe")) Or (main.txtLogonSeven.Text <> "" And main.comboOS.SelectedIndex = 1 And System.IO.File.Exists(App_Path() & "Logon\" & "LogonApplicationVista.exe")) Or (main.txtLogonSeven.Text <> "" And main.comboOS.SelectedIndex = 0 And System.IO.File.Exists(App_Path() & "Logon\" & "LogonApplicationXP.exe") And System.IO.File.Exists(App_Path() & "Logon\" & "BmpResEditor.exe")) Then
            componentList.Items.Add("Logon", True)
        End If
        If (main.txtCMF1.Text <> "") Or (main.txtCMF2.Text <> "") Or (main.txtCMF3.Text <> "") Or (main.txtCMF4.Text <> "") Or (main.txtCMF5.Text <> "") Then
            componentList.Items.Add("Context menu", True)
        End If
        If main.extraWallpaperBox.Text <> "" Then
            componentList.Items.Add("Extra Wallpapers", True)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        installPreviewMain.Close()
    End Sub

    Private Sub btnAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtras.Click
        ' Back mirrors the forward route: the license page when a license file is chosen,
        ' otherwise the welcome page.
        If main.innoLicenceBox.Text <> "" Then
            installPreview2.Show()
        Else
            installPreview1.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        installPreview3.MdiParent = installPreviewMain
        installPreview3.Show()
        Me.Close()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        MsgBox("Hecho con Dot Theme Creator http://www.theme-maker.example")
    End Sub
End Class
