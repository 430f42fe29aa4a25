Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TB_NUMBER As System.Windows.Forms.TrackBar
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents CB_LOWER As System.Windows.Forms.CheckBox
    Friend WithEvents CB_UPER As System.Windows.Forms.CheckBox
    Friend WithEvents MU_CB_UPER As System.Windows.Forms.MenuItem
    Friend WithEvents MU_CB_lower As System.Windows.Forms.MenuItem
    Friend WithEvents MU_CB_number As System.Windows.Forms.MenuItem
    Friend WithEvents MU_CB_custom As System.Windows.Forms.MenuItem
    Friend WithEvents CB_NUMBER As System.Windows.Forms.CheckBox
    Friend WithEvents CMD_PASSWORD As System.Windows.Forms.Button
    Friend WithEvents PW_OUTPUT As System.Windows.Forms.TextBox
    Friend WithEvents LB_SD_OUT As System.Windows.Forms.Label
    Friend WithEvents TXT_CUSTOM As System.Windows.Forms.TextBox
    Friend WithEvents CB_custom As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents CB_Special As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.PW_OUTPUT = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LB_SD_OUT = New System.Windows.Forms.Label()
        Me.TB_NUMBER = New System.Windows.Forms.TrackBar()
        Me.CB_custom = New System.Windows.Forms.CheckBox()
        Me.TXT_CUSTOM = New System.Windows.Forms.TextBox()
        Me.CB_NUMBER = New System.Windows.Forms.CheckBox()
        Me.CB_LOWER = New System.Windows.Forms.CheckBox()
        Me.CB_UPER = New System.Windows.Forms.CheckBox()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MU_CB_UPER = New System.Windows.Forms.MenuItem()
        Me.MU_CB_lower = New System.Windows.Forms.MenuItem()
        Me.MU_CB_number = New System.Windows.Forms.MenuItem()
        Me.MU_CB_custom = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.CMD_PASSWORD = New System.Windows.Forms.Button()
        Me.CB_Special = New System.Windows.Forms.CheckBox()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TB_NUMBER, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PW_OUTPUT
        '
        Me.PW_OUTPUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PW_OUTPUT.Location = New System.Drawing.Point(8, 8)
        Me.PW_OUTPUT.Name = "PW_OUTPUT"
        Me.PW_OUTPUT.ReadOnly = True
        Me.PW_OUTPUT.Size = New System.Drawing.Size(392, 29)
        Me.PW_OUTPUT.TabIndex = 0
        Me.PW_OUTPUT.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CB_Special)
        Me.GroupBox1.Controls.Add(Me.LB_SD_OUT)
        Me.GroupBox1.Controls.Add(Me.TB_NUMBER)
        Me.GroupBox1.Controls.Add(Me.CB_custom)
        Me.GroupBox1.Controls.Add(Me.TXT_CUSTOM)
        Me.GroupBox1.Controls.Add(Me.CB_NUMBER)
        Me.GroupBox1.Controls.Add(Me.CB_LOWER)
        Me.GroupBox1.Controls.Add(Me.CB_UPER)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 104)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 208)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options"
        '
        'LB_SD_OUT
        '
        Me.LB_SD_OUT.Location = New System.Drawing.Point(24, 112)
        Me.LB_SD_OUT.Name = "LB_SD_OUT"
        Me.LB_SD_OUT.Size = New System.Drawing.Size(208, 23)
        Me.LB_SD_OUT.TabIndex = 7
        '
        'TB_NUMBER
        '
        Me.TB_NUMBER.Location = New System.Drawing.Point(8, 152)
        Me.TB_NUMBER.Maximum = 30
        Me.TB_NUMBER.Name = "TB_NUMBER"
        Me.TB_NUMBER.Size = New System.Drawing.Size(384, 45)
        Me.TB_NUMBER.TabIndex = 6
        Me.TB_NUMBER.Value = 2
        '
        'CB_custom
        '
        Me.CB_custom.Location = New System.Drawing.Point(16, 24)
        Me.CB_custom.Name = "CB_custom"
        Me.CB_custom.TabIndex = 4
        Me.CB_custom.Text = "custom"
        '
        'TXT_CUSTOM
        '
        Me.TXT_CUSTOM.Enabled = False
        Me.TXT_CUSTOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CUSTOM.Location = New System.Drawing.Point(16, 56)
        Me.TXT_CUSTOM.Name = "TXT_CUSTOM"
        Me.TXT_CUSTOM.Size = New System.Drawing.Size(240, 26)
        Me.TXT_CUSTOM.TabIndex = 3
        Me.TXT_CUSTOM.Text = ""
        '
        'CB_NUMBER
        '
        Me.CB_NUMBER.Location = New System.Drawing.Point(264, 88)
        Me.CB_NUMBER.Name = "CB_NUMBER"
        Me.CB_NUMBER.Size = New System.Drawing.Size(128, 24)
        Me.CB_NUMBER.TabIndex = 2
        Me.CB_NUMBER.Text = "Numbers"
        '
        'CB_LOWER
        '
        Me.CB_LOWER.Location = New System.Drawing.Point(264, 56)
        Me.CB_LOWER.Name = "CB_LOWER"
        Me.CB_LOWER.Size = New System.Drawing.Size(128, 24)
        Me.CB_LOWER.TabIndex = 1
        Me.CB_LOWER.Text = "Lowercase lathers"
        '
        'CB_UPER
        '
        Me.CB_UPER.Location = New System.Drawing.Point(264, 24)
        Me.CB_UPER.Name = "CB_UPER"
        Me.CB_UPER.Size = New System.Drawing.Size(128, 24)
        Me.CB_UPER.TabIndex = 0
        Me.CB_UPER.Text = "UpperCase Lathers"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem3, Me.MenuItem4})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2})
        Me.MenuItem1.Text = "File"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "Exit"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MU_CB_UPER, Me.MU_CB_lower, Me.MU_CB_number, Me.MenuItem6, Me.MU_CB_custom})
        Me.MenuItem3.Text = "Options"
        '
        'MU_CB_UPER
        '
        Me.MU_CB_UPER.Index = 0
        Me.MU_CB_UPER.Text = "Uppercase"
        '
        'MU_CB_lower
        '
        Me.MU_CB_lower.Index = 1
        Me.MU_CB_lower.Text = "Lowercase"
        '
        'MU_CB_number
        '
        Me.MU_CB_number.Index = 2
        Me.MU_CB_number.Text = "Numbers"
        '
        'MU_CB_custom
        '
        Me.MU_CB_custom.Index = 4
        Me.MU_CB_custom.Text = "Custom"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5})
        Me.MenuItem4.Text = "About"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 0
        Me.MenuItem5.Text = "Help"
        '
        'CMD_PASSWORD
        '
        Me.CMD_PASSWORD.Location = New System.Drawing.Point(120, 48)
        Me.CMD_PASSWORD.Name = "CMD_PASSWORD"
        Me.CMD_PASSWORD.Size = New System.Drawing.Size(144, 40)
        Me.CMD_PASSWORD.TabIndex = 2
        Me.CMD_PASSWORD.Text = "Generator Pasword"
        '
        'CB_Special
        '
        Me.CB_Special.Location = New System.Drawing.Point(264, 120)
        Me.CB_Special.Name = "CB_Special"
        Me.CB_Special.Size = New System.Drawing.Size(128, 24)
        Me.CB_Special.TabIndex = 8
        Me.CB_Special.Tag = "CB_Special"
        Me.CB_Special.Text = "Special"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "Special"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(416, 321)
        Me.Controls.Add(Me.CMD_PASSWORD)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PW_OUTPUT)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.TB_NUMBER, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
