<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Main))
        Me.lbl_MAC = New System.Windows.Forms.Label()
        Me.lbl_IP = New System.Windows.Forms.Label()
        Me.lbl_Rechner = New System.Windows.Forms.Label()
        Me.lbl_User = New System.Windows.Forms.Label()
        Me.lbl_Version = New System.Windows.Forms.Label()
        Me.lbl_Plattform = New System.Windows.Forms.Label()
        Me.lbl_OS = New System.Windows.Forms.Label()
        Me.cmd_OK = New System.Windows.Forms.Button()
        Me.lbl_Hersteller = New System.Windows.Forms.Label()
        Me.lbl_Name = New System.Windows.Forms.Label()
        Me.lbl_Caption = New System.Windows.Forms.Label()
        Me.lbl_ID = New System.Windows.Forms.Label()
        Me.lbl_Cores = New System.Windows.Forms.Label()
        Me.lbl_Prozzesor = New System.Windows.Forms.Label()
        Me.lbl_Geschwindigkeit = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_MAC
        '
        Me.lbl_MAC.AutoSize = True
        Me.lbl_MAC.Location = New System.Drawing.Point(16, 160)
        Me.lbl_MAC.Name = "lbl_MAC"
        Me.lbl_MAC.Size = New System.Drawing.Size(74, 13)
        Me.lbl_MAC.TabIndex = 0
        Me.lbl_MAC.Text = "MAC-Adresse:"
        '
        'lbl_IP
        '
        Me.lbl_IP.AutoSize = True
        Me.lbl_IP.Location = New System.Drawing.Point(16, 136)
        Me.lbl_IP.Name = "lbl_IP"
        Me.lbl_IP.Size = New System.Drawing.Size(61, 13)
        Me.lbl_IP.TabIndex = 1
        Me.lbl_IP.Text = "IP-Adresse:"
        '
        'lbl_Rechner
        '
        Me.lbl_Rechner.AutoSize = True
        Me.lbl_Rechner.Location = New System.Drawing.Point(16, 88)
        Me.lbl_Rechner.Name = "lbl_Rechner"
        Me.lbl_Rechner.Size = New System.Drawing.Size(77, 13)
        Me.lbl_Rechner.TabIndex = 2
        Me.lbl_Rechner.Text = "Rechnername:"
        '
        'lbl_User
        '
        Me.lbl_User.AutoSize = True
        Me.lbl_User.Location = New System.Drawing.Point(16, 112)
        Me.lbl_User.Name = "lbl_User"
        Me.lbl_User.Size = New System.Drawing.Size(52, 13)
        Me.lbl_User.TabIndex = 3
        Me.lbl_User.Text = "Benutzer:"
        '
        'lbl_Version
        '
        Me.lbl_Version.AutoSize = True
        Me.lbl_Version.Location = New System.Drawing.Point(16, 64)
        Me.lbl_Version.Name = "lbl_Version"
        Me.lbl_Version.Size = New System.Drawing.Size(45, 13)
        Me.lbl_Version.TabIndex = 13
        Me.lbl_Version.Text = "Version:"
        '
        'lbl_Plattform
        '
        Me.lbl_Plattform.AutoSize = True
        Me.lbl_Plattform.Location = New System.Drawing.Point(16, 40)
        Me.lbl_Plattform.Name = "lbl_Plattform"
        Me.lbl_Plattform.Size = New System.Drawing.Size(51, 13)
        Me.lbl_Plattform.TabIndex = 12
        Me.lbl_Plattform.Text = "Plattform:"
        '
        'lbl_OS
        '
        Me.lbl_OS.AutoSize = True
        Me.lbl_OS.Location = New System.Drawing.Point(16, 16)
        Me.lbl_OS.Name = "lbl_OS"
        Me.lbl_OS.Size = New System.Drawing.Size(80, 13)
        Me.lbl_OS.TabIndex = 11
        Me.lbl_OS.Text = "Betriebssystem:"
        '
        'cmd_OK
        '
        Me.cmd_OK.Location = New System.Drawing.Point(264, 344)
        Me.cmd_OK.Name = "cmd_OK"
        Me.cmd_OK.Size = New System.Drawing.Size(55, 25)
        Me.cmd_OK.TabIndex = 14
        Me.cmd_OK.Text = "&OK"
        Me.cmd_OK.UseVisualStyleBackColor = True
        '
        'lbl_Hersteller
        '
        Me.lbl_Hersteller.AutoSize = True
        Me.lbl_Hersteller.Location = New System.Drawing.Point(16, 184)
        Me.lbl_Hersteller.Name = "lbl_Hersteller"
        Me.lbl_Hersteller.Size = New System.Drawing.Size(79, 13)
        Me.lbl_Hersteller.TabIndex = 15
        Me.lbl_Hersteller.Text = "CPU Hersteller:"
        '
        'lbl_Name
        '
        Me.lbl_Name.AutoSize = True
        Me.lbl_Name.Location = New System.Drawing.Point(16, 208)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(63, 13)
        Me.lbl_Name.TabIndex = 16
        Me.lbl_Name.Text = "CPU Name:"
        '
        'lbl_Caption
        '
        Me.lbl_Caption.AutoSize = True
        Me.lbl_Caption.Location = New System.Drawing.Point(16, 232)
        Me.lbl_Caption.Name = "lbl_Caption"
        Me.lbl_Caption.Size = New System.Drawing.Size(46, 13)
        Me.lbl_Caption.TabIndex = 20
        Me.lbl_Caption.Text = "Caption:"
        '
        'lbl_ID
        '
        Me.lbl_ID.AutoSize = True
        Me.lbl_ID.Location = New System.Drawing.Point(16, 256)
        Me.lbl_ID.Name = "lbl_ID"
        Me.lbl_ID.Size = New System.Drawing.Size(70, 13)
        Me.lbl_ID.TabIndex = 21
        Me.lbl_ID.Text = "Prozzesor ID:"
        '
        'lbl_Cores
        '
        Me.lbl_Cores.AutoSize = True
        Me.lbl_Cores.Location = New System.Drawing.Point(16, 280)
        Me.lbl_Cores.Name = "lbl_Cores"
        Me.lbl_Cores.Size = New System.Drawing.Size(37, 13)
        Me.lbl_Cores.TabIndex = 19
        Me.lbl_Cores.Text = "Cores:"
        '
        'lbl_Prozzesor
        '
        Me.lbl_Prozzesor.AutoSize = True
        Me.lbl_Prozzesor.Location = New System.Drawing.Point(16, 304)
        Me.lbl_Prozzesor.Name = "lbl_Prozzesor"
        Me.lbl_Prozzesor.Size = New System.Drawing.Size(73, 13)
        Me.lbl_Prozzesor.TabIndex = 18
        Me.lbl_Prozzesor.Text = "Prozessor/en:"
        '
        'lbl_Geschwindigkeit
        '
        Me.lbl_Geschwindigkeit.AutoSize = True
        Me.lbl_Geschwindigkeit.Location = New System.Drawing.Point(16, 328)
        Me.lbl_Geschwindigkeit.Name = "lbl_Geschwindigkeit"
        Me.lbl_Geschwindigkeit.Size = New System.Drawing.Size(88, 13)
        Me.lbl_Geschwindigkeit.TabIndex = 17
        Me.lbl_Geschwindigkeit.Text = "Geschwindigkeit:"
        '
        'frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 382)
        Me.Controls.Add(Me.lbl_Hersteller)
        Me.Controls.Add(Me.lbl_Name)
        Me.Controls.Add(Me.lbl_Caption)
        Me.Controls.Add(Me.lbl_ID)
        Me.Controls.Add(Me.lbl_Cores)
        Me.Controls.Add(Me.lbl_Prozzesor)
        Me.Controls.Add(Me.lbl_Geschwindigkeit)
        Me.Controls.Add(Me.cmd_OK)
        Me.Controls.Add(Me.lbl_Version)
        Me.Controls.Add(Me.lbl_Plattform)
        Me.Controls.Add(Me.lbl_OS)
        Me.Controls.Add(Me.lbl_User)
        Me.Controls.Add(Me.lbl_Rechner)
        Me.Controls.Add(Me.lbl_IP)
        Me.Controls.Add(Me.lbl_MAC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Systeminformationen"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_MAC As System.Windows.Forms.Label
    Friend WithEvents lbl_IP As System.Windows.Forms.Label
    Friend WithEvents lbl_Rechner As System.Windows.Forms.Label
    Friend WithEvents lbl_User As System.Windows.Forms.Label
    Friend WithEvents lbl_Version As System.Windows.Forms.Label
    Friend WithEvents lbl_Plattform As System.Windows.Forms.Label
    Friend WithEvents lbl_OS As System.Windows.Forms.Label
    Friend WithEvents cmd_OK As System.Windows.Forms.Button
    Friend WithEvents lbl_Hersteller As System.Windows.Forms.Label
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents lbl_Caption As System.Windows.Forms.Label
    Friend WithEvents lbl_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_Cores As System.Windows.Forms.Label
    Friend WithEvents lbl_Prozzesor As System.Windows.Forms.Label
    Friend WithEvents lbl_Geschwindigkeit As System.Windows.Forms.Label

End Class
