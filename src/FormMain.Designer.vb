Partial Class FormMain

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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxXtrain As System.Windows.Forms.ComboBox
    Friend WithEvents LabelXtrain As System.Windows.Forms.Label
    Friend WithEvents LabelBBall As System.Windows.Forms.Label
    Friend WithEvents LabelFit As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFit As System.Windows.Forms.ComboBox
    Friend WithEvents LabelRun As System.Windows.Forms.Label
    Friend WithEvents LabelWalk As System.Windows.Forms.Label
    Friend WithEvents ColorDialogSneaker As System.Windows.Forms.ColorDialog
    Friend WithEvents TimerSneaker As System.Windows.Forms.Timer
    Friend WithEvents ComboBoxBrand As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBBall As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRun As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxWalk As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents MainMenuSneaker As System.Windows.Forms.MainMenu
    Friend WithEvents RadioButtonChild As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAdult As System.Windows.Forms.RadioButton
    Friend WithEvents LabelPrice As System.Windows.Forms.Label
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemExit As System.Windows.Forms.MenuItem
    Friend WithEvents LabelTime As System.Windows.Forms.Label
    Friend WithEvents MenuItemFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDateAndTimeOn As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDateAndTimeOff As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemColorDefault As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemColorCustom As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemPreferences As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemBackColor As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemForeColor As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButtonChild = New System.Windows.Forms.RadioButton
        Me.RadioButtonAdult = New System.Windows.Forms.RadioButton
        Me.ComboBoxBrand = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBoxXtrain = New System.Windows.Forms.ComboBox
        Me.LabelXtrain = New System.Windows.Forms.Label
        Me.LabelBBall = New System.Windows.Forms.Label
        Me.ComboBoxBBall = New System.Windows.Forms.ComboBox
        Me.LabelFit = New System.Windows.Forms.Label
        Me.ComboBoxFit = New System.Windows.Forms.ComboBox
        Me.LabelRun = New System.Windows.Forms.Label
        Me.ComboBoxRun = New System.Windows.Forms.ComboBox
        Me.LabelWalk = New System.Windows.Forms.Label
        Me.ComboBoxWalk = New System.Windows.Forms.ComboBox
        Me.ColorDialogSneaker = New System.Windows.Forms.ColorDialog
        Me.TimerSneaker = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonCalc = New System.Windows.Forms.Button
        Me.ButtonClear = New System.Windows.Forms.Button
        Me.LabelPrice = New System.Windows.Forms.Label
        Me.MainMenuSneaker = New System.Windows.Forms.MainMenu
        Me.MenuItemFile = New System.Windows.Forms.MenuItem
        Me.MenuItemExit = New System.Windows.Forms.MenuItem
        Me.MenuItemPreferences = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItemDateAndTimeOn = New System.Windows.Forms.MenuItem
        Me.MenuItemDateAndTimeOff = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItemColorDefault = New System.Windows.Forms.MenuItem
        Me.MenuItemColorCustom = New System.Windows.Forms.MenuItem
        Me.MenuItemBackColor = New System.Windows.Forms.MenuItem
        Me.MenuItemForeColor = New System.Windows.Forms.MenuItem
        Me.LabelTime = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Brand"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Type"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButtonChild)
        Me.GroupBox1.Controls.Add(Me.RadioButtonAdult)
        Me.GroupBox1.Location = New System.Drawing.Point(194, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(88, 66)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Size"
        '
        'RadioButtonChild
        '
        Me.RadioButtonChild.Location = New System.Drawing.Point(16, 40)
        Me.RadioButtonChild.Name = "RadioButtonChild"
        Me.RadioButtonChild.Size = New System.Drawing.Size(64, 24)
        Me.RadioButtonChild.TabIndex = 1
        Me.RadioButtonChild.Text = "Child"
        '
        'RadioButtonAdult
        '
        Me.RadioButtonAdult.Location = New System.Drawing.Point(16, 16)
        Me.RadioButtonAdult.Name = "RadioButtonAdult"
        Me.RadioButtonAdult.Size = New System.Drawing.Size(64, 24)
        Me.RadioButtonAdult.TabIndex = 0
        Me.RadioButtonAdult.Text = "Adult"
        '
        'ComboBoxBrand
        '
        Me.ComboBoxBrand.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBrand.Location = New System.Drawing.Point(32, 72)
        Me.ComboBoxBrand.Name = "ComboBoxBrand"
        Me.ComboBoxBrand.Size = New System.Drawing.Size(120, 21)
        Me.ComboBoxBrand.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(104, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Quantity"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBoxXtrain
        '
        Me.ComboBoxXtrain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxXtrain.Location = New System.Drawing.Point(106, 136)
        Me.ComboBoxXtrain.Name = "ComboBoxXtrain"
        Me.ComboBoxXtrain.Size = New System.Drawing.Size(72, 21)
        Me.ComboBoxXtrain.TabIndex = 5
        '
        'LabelXtrain
        '
        Me.LabelXtrain.Location = New System.Drawing.Point(8, 139)
        Me.LabelXtrain.Name = "LabelXtrain"
        Me.LabelXtrain.Size = New System.Drawing.Size(85, 21)
        Me.LabelXtrain.TabIndex = 6
        Me.LabelXtrain.Text = "Cross Trainer:"
        Me.LabelXtrain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelBBall
        '
        Me.LabelBBall.Location = New System.Drawing.Point(8, 160)
        Me.LabelBBall.Name = "LabelBBall"
        Me.LabelBBall.Size = New System.Drawing.Size(85, 21)
        Me.LabelBBall.TabIndex = 8
        Me.LabelBBall.Text = "BasketBall:"
        Me.LabelBBall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBoxBBall
        '
        Me.ComboBoxBBall.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBBall.Location = New System.Drawing.Point(106, 157)
        Me.ComboBoxBBall.Name = "ComboBoxBBall"
        Me.ComboBoxBBall.Size = New System.Drawing.Size(72, 21)
        Me.ComboBoxBBall.TabIndex = 7
        '
        'LabelFit
        '
        Me.LabelFit.Location = New System.Drawing.Point(8, 181)
        Me.LabelFit.Name = "LabelFit"
        Me.LabelFit.Size = New System.Drawing.Size(85, 21)
        Me.LabelFit.TabIndex = 10
        Me.LabelFit.Text = "Fitness:"
        Me.LabelFit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBoxFit
        '
        Me.ComboBoxFit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFit.Location = New System.Drawing.Point(106, 178)
        Me.ComboBoxFit.Name = "ComboBoxFit"
        Me.ComboBoxFit.Size = New System.Drawing.Size(72, 21)
        Me.ComboBoxFit.TabIndex = 9
        '
        'LabelRun
        '
        Me.LabelRun.Location = New System.Drawing.Point(8, 202)
        Me.LabelRun.Name = "LabelRun"
        Me.LabelRun.Size = New System.Drawing.Size(85, 21)
        Me.LabelRun.TabIndex = 12
        Me.LabelRun.Text = "Running:"
        Me.LabelRun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBoxRun
        '
        Me.ComboBoxRun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRun.Location = New System.Drawing.Point(106, 199)
        Me.ComboBoxRun.Name = "ComboBoxRun"
        Me.ComboBoxRun.Size = New System.Drawing.Size(72, 21)
        Me.ComboBoxRun.TabIndex = 11
        '
        'LabelWalk
        '
        Me.LabelWalk.Location = New System.Drawing.Point(8, 223)
        Me.LabelWalk.Name = "LabelWalk"
        Me.LabelWalk.Size = New System.Drawing.Size(85, 21)
        Me.LabelWalk.TabIndex = 14
        Me.LabelWalk.Text = "Walking:"
        Me.LabelWalk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBoxWalk
        '
        Me.ComboBoxWalk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxWalk.Location = New System.Drawing.Point(106, 220)
        Me.ComboBoxWalk.Name = "ComboBoxWalk"
        Me.ComboBoxWalk.Size = New System.Drawing.Size(72, 21)
        Me.ComboBoxWalk.TabIndex = 13
        '
        'ColorDialogSneaker
        '
        Me.ColorDialogSneaker.AllowFullOpen = False
        Me.ColorDialogSneaker.SolidColorOnly = True
        '
        'TimerSneaker
        '
        Me.TimerSneaker.Enabled = True
        Me.TimerSneaker.Interval = 1000
        '
        'ButtonCalc
        '
        Me.ButtonCalc.Location = New System.Drawing.Point(27, 258)
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.Size = New System.Drawing.Size(74, 28)
        Me.ButtonCalc.TabIndex = 15
        Me.ButtonCalc.Text = "Calculate"
        '
        'ButtonClear
        '
        Me.ButtonClear.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClear.Location = New System.Drawing.Point(179, 258)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(74, 28)
        Me.ButtonClear.TabIndex = 16
        Me.ButtonClear.Text = "Clear Form"
        '
        'LabelPrice
        '
        Me.LabelPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPrice.Location = New System.Drawing.Point(1, 308)
        Me.LabelPrice.Name = "LabelPrice"
        Me.LabelPrice.Size = New System.Drawing.Size(288, 24)
        Me.LabelPrice.TabIndex = 17
        Me.LabelPrice.Text = "Your Price"
        Me.LabelPrice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainMenuSneaker
        '
        Me.MainMenuSneaker.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemFile, Me.MenuItemPreferences})
        '
        'MenuItemFile
        '
        Me.MenuItemFile.Index = 0
        Me.MenuItemFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemExit})
        Me.MenuItemFile.Text = "&File"
        '
        'MenuItemExit
        '
        Me.MenuItemExit.Index = 0
        Me.MenuItemExit.Text = "&Exit"
        '
        'MenuItemPreferences
        '
        Me.MenuItemPreferences.Index = 1
        Me.MenuItemPreferences.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem4})
        Me.MenuItemPreferences.Text = "&Preferences"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemDateAndTimeOn, Me.MenuItemDateAndTimeOff})
        Me.MenuItem3.Text = "&Date And Time"
        '
        'MenuItemDateAndTimeOn
        '
        Me.MenuItemDateAndTimeOn.Checked = True
        Me.MenuItemDateAndTimeOn.Index = 0
        Me.MenuItemDateAndTimeOn.RadioCheck = True
        Me.MenuItemDateAndTimeOn.Text = "&On"
        '
        'MenuItemDateAndTimeOff
        '
        Me.MenuItemDateAndTimeOff.Index = 1
        Me.MenuItemDateAndTimeOff.RadioCheck = True
        Me.MenuItemDateAndTimeOff.Text = "&Off"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemColorDefault, Me.MenuItemColorCustom})
        Me.MenuItem4.Text = "&Color"
        '
        'MenuItemColorDefault
        '
        Me.MenuItemColorDefault.Checked = True
        Me.MenuItemColorDefault.Index = 0
        Me.MenuItemColorDefault.RadioCheck = True
        Me.MenuItemColorDefault.Text = "&Default"
        '
        'MenuItemColorCustom
        '
        Me.MenuItemColorCustom.Index = 1
        Me.MenuItemColorCustom.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemBackColor, Me.MenuItemForeColor})
        Me.MenuItemColorCustom.Text = "&Custom"
        '
        'MenuItemBackColor
        '
        Me.MenuItemBackColor.Index = 0
        Me.MenuItemBackColor.Text = "&Back Color"
        '
        'MenuItemForeColor
        '
        Me.MenuItemForeColor.Index = 1
        Me.MenuItemForeColor.Text = "&Fore Color"
        '
        'LabelTime
        '
        Me.LabelTime.Location = New System.Drawing.Point(136, 4)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(151, 20)
        Me.LabelTime.TabIndex = 18
        '
        'FormMain
        '
        Me.AcceptButton = Me.ButtonCalc
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonClear
        Me.ClientSize = New System.Drawing.Size(292, 353)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelTime)
        Me.Controls.Add(Me.LabelPrice)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.ButtonCalc)
        Me.Controls.Add(Me.LabelWalk)
        Me.Controls.Add(Me.ComboBoxWalk)
        Me.Controls.Add(Me.LabelRun)
        Me.Controls.Add(Me.ComboBoxRun)
        Me.Controls.Add(Me.LabelFit)
        Me.Controls.Add(Me.ComboBoxFit)
        Me.Controls.Add(Me.LabelBBall)
        Me.Controls.Add(Me.ComboBoxBBall)
        Me.Controls.Add(Me.LabelXtrain)
        Me.Controls.Add(Me.ComboBoxXtrain)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBoxBrand)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.IsMdiContainer = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(300, 400)
        Me.Menu = Me.MainMenuSneaker
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(300, 400)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormMain"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
