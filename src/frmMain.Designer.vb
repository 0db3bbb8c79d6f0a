<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.PanelLoadSave = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.chkDBase = New System.Windows.Forms.CheckBox()
        Me.FlagDefault = New System.Windows.Forms.PictureBox()
        Me.FlagLoad = New System.Windows.Forms.PictureBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDefault = New System.Windows.Forms.Button()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.btnWorkDir = New System.Windows.Forms.Button()
        Me.txtConfig = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.PanelLoadSave.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlagDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlagLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelLoadSave
        '
        Me.PanelLoadSave.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.PanelLoadSave.Controls.Add(Me.btnExit)
        Me.PanelLoadSave.Controls.Add(Me.Label2)
        Me.PanelLoadSave.Controls.Add(Me.PictureBox1)
        Me.PanelLoadSave.Controls.Add(Me.chkDBase)
        Me.PanelLoadSave.Controls.Add(Me.FlagDefault)
        Me.PanelLoadSave.Controls.Add(Me.FlagLoad)
        Me.PanelLoadSave.Controls.Add(Me.btnSave)
        Me.PanelLoadSave.Controls.Add(Me.btnDefault)
        Me.PanelLoadSave.Controls.Add(Me.btnLoad)
        Me.PanelLoadSave.Controls.Add(Me.btnWorkDir)
        Me.PanelLoadSave.Controls.Add(Me.txtConfig)
        Me.PanelLoadSave.Controls.Add(Me.Label1)
        Me.PanelLoadSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLoadSave.Location = New System.Drawing.Point(0, 0)
        Me.PanelLoadSave.Name = "PanelLoadSave"
        Me.PanelLoadSave.Size = New System.Drawing.Size(784, 411)
        Me.PanelLoadSave.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(308, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(443, 56)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Posizione File Configurazione"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(30, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(272, 116)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'chkDBase
        '
        Me.chkDBase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDBase.AutoSize = True
        Me.chkDBase.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDBase.Location = New System.Drawing.Point(657, 308)
        Me.chkDBase.Name = "chkDBase"
        Me.chkDBase.Size = New System.Drawing.Size(94, 17)
        Me.chkDBase.TabIndex = 8
        Me.chkDBase.Text = "Solo database"
        Me.chkDBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDBase.UseVisualStyleBackColor = True
        '
        'FlagDefault
        '
        Me.FlagDefault.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.FlagDefault.BackColor = System.Drawing.Color.Green
        Me.FlagDefault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.FlagDefault.Location = New System.Drawing.Point(328, 308)
        Me.FlagDefault.Name = "FlagDefault"
        Me.FlagDefault.Size = New System.Drawing.Size(130, 17)
        Me.FlagDefault.TabIndex = 7
        Me.FlagDefault.TabStop = False
        Me.FlagDefault.Visible = False
        '
        'FlagLoad
        '
        Me.FlagLoad.BackColor = System.Drawing.Color.Blue
        Me.FlagLoad.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.FlagLoad.Location = New System.Drawing.Point(30, 308)
        Me.FlagLoad.Name = "FlagLoad"
        Me.FlagLoad.Size = New System.Drawing.Size(130, 17)
        Me.FlagLoad.TabIndex = 6
        Me.FlagLoad.TabStop = False
        Me.FlagLoad.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(621, 216)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(130, 71)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Salva Config"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDefault
        '
        Me.btnDefault.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnDefault.Image = CType(resources.GetObject("btnDefault.Image"), System.Drawing.Image)
        Me.btnDefault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDefault.Location = New System.Drawing.Point(328, 216)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(130, 71)
        Me.btnDefault.TabIndex = 4
        Me.btnDefault.Text = "Default"
        Me.btnDefault.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnDefault.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.Enabled = False
        Me.btnLoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnLoad.Image = CType(resources.GetObject("btnLoad.Image"), System.Drawing.Image)
        Me.btnLoad.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoad.Location = New System.Drawing.Point(30, 216)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(130, 71)
        Me.btnLoad.TabIndex = 3
        Me.btnLoad.Text = "Carica Config"
        Me.btnLoad.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'btnWorkDir
        '
        Me.btnWorkDir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWorkDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnWorkDir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnWorkDir.Location = New System.Drawing.Point(621, 149)
        Me.btnWorkDir.Name = "btnWorkDir"
        Me.btnWorkDir.Size = New System.Drawing.Size(130, 23)
        Me.btnWorkDir.TabIndex = 2
        Me.btnWorkDir.Text = "°°°°"
        Me.btnWorkDir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnWorkDir.UseVisualStyleBackColor = True
        '
        'txtConfig
        '
        Me.txtConfig.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtConfig.Location = New System.Drawing.Point(30, 149)
        Me.txtConfig.Name = "txtConfig"
        Me.txtConfig.ReadOnly = True
        Me.txtConfig.Size = New System.Drawing.Size(562, 21)
        Me.txtConfig.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Purple
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(308, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(443, 41)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Convertitore di versione -> 4.4.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(32, 357)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(718, 42)
        Me.btnExit.TabIndex = 11
        Me.btnExit.Text = "Termina"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 411)
        Me.Controls.Add(Me.PanelLoadSave)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.Text = "Upgrader 4.x to 4.4.0"
        Me.PanelLoadSave.ResumeLayout(False)
        Me.PanelLoadSave.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlagDefault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlagLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelLoadSave As System.Windows.Forms.Panel
    Friend WithEvents FlagDefault As System.Windows.Forms.PictureBox
    Friend WithEvents FlagLoad As System.Windows.Forms.PictureBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDefault As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnWorkDir As System.Windows.Forms.Button
    Friend WithEvents txtConfig As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkDBase As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnExit As System.Windows.Forms.Button

End Class
