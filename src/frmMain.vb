''' <summary>
''' Lets the user pick a configuration header, load it or the defaults, and save a copy. On load,
''' the form reads the stored settings, shows the remembered path and loads defaults through
''' ReadConf with an empty name. FlagDefault and FlagLoad show which set is active. Saving copies
''' ConfigFile to a chosen file with CopyMain and records that file with WriteCfg.
''' </summary>
Public Class frmMain

    Private Sub frmMain_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean
        ' Arresto is set before ExitApplication, so a second FormClosing raised while exiting
        ' returns at once.
        If Arresto Then Exit Sub
        If Cancel = False Then
            Arresto = True
            ExitApplication(False)
        End If
        e.Cancel = Cancel
    End Sub

    Private Sub frmMain_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Verifica esistenza file configurazione attivo.
        ReadCfg(False)
        txtConfig.Text = ConfigFile
        btnLoad.Focus()
        ReadConf("")

        FlagDefault.Visible = True
        FlagLoad.Visible = False
        btnLoad.Enabled = (txtConfig.Text <> "")
    End Sub

    Private Sub btnWorkDir_Click(sender As Object, e As System.EventArgs) Handles btnWorkDir.Click
        txtConfig.Text = ""
        ' With no file chosen, this gives GetDirectoryName a path, so the browser opens at C:\.
        If ConfigFile = "" Then ConfigFile = "C:\dummy.h"
        ConfigFile = BrowseFile("Configuration_Overall.h", IO.Path.GetDirectoryName(ConfigFile), "Configurazione", "Configuration_Overall.h,*.h", True, 1)
        txtConfig.Text = ConfigFile
        btnLoad.Enabled = (ConfigFile <> "")
    End Sub

    Private Sub btnLoad_Click(sender As Object, e As System.EventArgs) Handles btnLoad.Click
        ' Disabling and repainting blocks repeat clicks during ReadConf. The flags switch only
        ' when ReadConf returns True.
        btnLoad.Enabled = False
        Me.Refresh()
        If ReadConf(txtConfig.Text) Then
            FlagDefault.Visible = False
            FlagLoad.Visible = True
        End If
        btnLoad.Enabled = True
    End Sub

    Private Sub btnDefault_Click(sender As Object, e As System.EventArgs) Handles btnDefault.Click
        ReadConf("")
        FlagDefault.Visible = True
        FlagLoad.Visible = False
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Dim SaveDir As String
        Dim SaveFile As String

        ' With the box empty, the save dialog gets no start folder. Otherwise it starts in the
        ' config file's folder.
        If txtConfig.Text.Trim.Length = 0 Then
            SaveDir = ""
        Else
            SaveDir = IO.Path.GetDirectoryName(ConfigFile)
        End If
        SaveFile = BrowseSaveFile("_Configuration_Overall.h", SaveDir, "Configurazione", "_Configuration_Overall.h", False)
        CopyMain(ConfigFile, SaveFile, chkDBase.Checked)
        WriteCfg(SaveFile)

    End Sub

    Private Sub chkDBase_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkDBase.CheckedChanged
        ' Forcing the box back on raises this event again, and the check then passes because
        ' Checked is True.
        If Not chkDBase.Checked And txtConfig.Text.Trim.Length = 0 Then
            MsgBox("Manca file Configuration_overall.h")
            chkDBase.Checked = True
        End If
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
