Namespace Horseshoe_Scoreboard_for_League_Doubles
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.chkShowControlScreen = New System.Windows.Forms.CheckBox
        Me.dsDigitType = New GALRARIX.Options.DigitTypeSelect
        Me.tsTitle = New GALRARIX.Options.TextSelect
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.tsPlayerBNameVisitor = New GALRARIX.Options.TextSelect
        Me.tsPlayerBNameHome = New GALRARIX.Options.TextSelect
        Me.lblVisitorNames = New System.Windows.Forms.Label
        Me.lblHomeNames = New System.Windows.Forms.Label
        Me.tsPlayerANameVisitor = New GALRARIX.Options.TextSelect
        Me.tsPlayerANameHome = New GALRARIX.Options.TextSelect
        Me.tsTeamNameVisitor = New GALRARIX.Options.TextSelect
        Me.tsTeamNameHome = New GALRARIX.Options.TextSelect
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnResetColors = New System.Windows.Forms.Button
        Me.csHomeLEDs = New GALRARIX.Options.ColorSelect
        Me.csText = New GALRARIX.Options.ColorSelect
        Me.csVistorLEDs = New GALRARIX.Options.ColorSelect
        Me.csCourtGameLEDs = New GALRARIX.Options.ColorSelect
        Me.csNumberBackground = New GALRARIX.Options.ColorSelect
        Me.Label2 = New System.Windows.Forms.Label
        Me.udSelectedThickness = New System.Windows.Forms.NumericUpDown
        Me.csSelectedElement = New GALRARIX.Options.ColorSelect
        Me.csFormBackground = New GALRARIX.Options.ColorSelect
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ksShoesPitchedPlus2 = New GALRARIX.Options.KeySelect
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ksvisitorringersPlayerBPlus1 = New GALRARIX.Options.KeySelect
        Me.ksHomeRingersPlayerBPlus1 = New GALRARIX.Options.KeySelect
        Me.ksvisitorringersPlayerAPlus1 = New GALRARIX.Options.KeySelect
        Me.ksHomeRingersPlayerAPlus1 = New GALRARIX.Options.KeySelect
        Me.ksVisitorScorePlayerBPlus3 = New GALRARIX.Options.KeySelect
        Me.ksVisitorScorePlayerBPlus1 = New GALRARIX.Options.KeySelect
        Me.ksHomeScorePlayerBPlus3 = New GALRARIX.Options.KeySelect
        Me.ksHomeScorePlayerBPlus1 = New GALRARIX.Options.KeySelect
        Me.ksVisitorScorePlayerAPlus3 = New GALRARIX.Options.KeySelect
        Me.ksVisitorScorePlayerAPlus1 = New GALRARIX.Options.KeySelect
        Me.ksHomeScorePlayerAPlus3 = New GALRARIX.Options.KeySelect
        Me.ksNewGame = New GALRARIX.Options.KeySelect
        Me.ksHomeScorePlayerAPlus1 = New GALRARIX.Options.KeySelect
        Me.btnResetKeys = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage5.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.udSelectedThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(470, 390)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(551, 390)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.chkShowControlScreen)
        Me.TabPage5.Controls.Add(Me.dsDigitType)
        Me.TabPage5.Controls.Add(Me.tsTitle)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(606, 339)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Other Settings"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'chkShowControlScreen
        '
        Me.chkShowControlScreen.AutoSize = True
        Me.chkShowControlScreen.Location = New System.Drawing.Point(63, 182)
        Me.chkShowControlScreen.Name = "chkShowControlScreen"
        Me.chkShowControlScreen.Size = New System.Drawing.Size(123, 17)
        Me.chkShowControlScreen.TabIndex = 6
        Me.chkShowControlScreen.Text = "Show control screen"
        Me.chkShowControlScreen.UseVisualStyleBackColor = True
        '
        'dsDigitType
        '
        Me.dsDigitType.BackColor = System.Drawing.Color.Transparent
        Me.dsDigitType.BoxWidth = 120
        Me.dsDigitType.DigitSize = 45
        Me.dsDigitType.DigitTypeLabel = "Digit type:"
        Me.dsDigitType.DigitTypeSetting = GALRARIX.LED.LEDTypeEnum.Segments
        Me.dsDigitType.Location = New System.Drawing.Point(355, 182)
        Me.dsDigitType.Name = "dsDigitType"
        Me.dsDigitType.Size = New System.Drawing.Size(158, 55)
        Me.dsDigitType.TabIndex = 2
        '
        'tsTitle
        '
        Me.tsTitle.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTitle.BackColor = System.Drawing.Color.Transparent
        Me.tsTitle.BoxWidth = 340
        Me.tsTitle.LabelWidth = 110
        Me.tsTitle.Location = New System.Drawing.Point(63, 96)
        Me.tsTitle.MaxLength = 65
        Me.tsTitle.Name = "tsTitle"
        Me.tsTitle.Size = New System.Drawing.Size(450, 20)
        Me.tsTitle.TabIndex = 0
        Me.tsTitle.Text = Nothing
        Me.tsTitle.TextLabel = "Scoreboard title:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.tsPlayerBNameVisitor)
        Me.TabPage3.Controls.Add(Me.tsPlayerBNameHome)
        Me.TabPage3.Controls.Add(Me.lblVisitorNames)
        Me.TabPage3.Controls.Add(Me.lblHomeNames)
        Me.TabPage3.Controls.Add(Me.tsPlayerANameVisitor)
        Me.TabPage3.Controls.Add(Me.tsPlayerANameHome)
        Me.TabPage3.Controls.Add(Me.tsTeamNameVisitor)
        Me.TabPage3.Controls.Add(Me.tsTeamNameHome)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(606, 339)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Team Settings"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'tsPlayerBNameVisitor
        '
        Me.tsPlayerBNameVisitor.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPlayerBNameVisitor.BackColor = System.Drawing.Color.Transparent
        Me.tsPlayerBNameVisitor.BoxWidth = 100
        Me.tsPlayerBNameVisitor.LabelWidth = 100
        Me.tsPlayerBNameVisitor.Location = New System.Drawing.Point(317, 189)
        Me.tsPlayerBNameVisitor.MaxLength = 25
        Me.tsPlayerBNameVisitor.Name = "tsPlayerBNameVisitor"
        Me.tsPlayerBNameVisitor.Size = New System.Drawing.Size(200, 20)
        Me.tsPlayerBNameVisitor.TabIndex = 28
        Me.tsPlayerBNameVisitor.Text = Nothing
        Me.tsPlayerBNameVisitor.TextLabel = "Player B  name:"
        '
        'tsPlayerBNameHome
        '
        Me.tsPlayerBNameHome.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPlayerBNameHome.BackColor = System.Drawing.Color.Transparent
        Me.tsPlayerBNameHome.BoxWidth = 100
        Me.tsPlayerBNameHome.LabelWidth = 100
        Me.tsPlayerBNameHome.Location = New System.Drawing.Point(44, 189)
        Me.tsPlayerBNameHome.MaxLength = 25
        Me.tsPlayerBNameHome.Name = "tsPlayerBNameHome"
        Me.tsPlayerBNameHome.Size = New System.Drawing.Size(200, 20)
        Me.tsPlayerBNameHome.TabIndex = 27
        Me.tsPlayerBNameHome.Text = Nothing
        Me.tsPlayerBNameHome.TextLabel = "Player B name:"
        '
        'lblVisitorNames
        '
        Me.lblVisitorNames.AutoSize = True
        Me.lblVisitorNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisitorNames.Location = New System.Drawing.Point(300, 83)
        Me.lblVisitorNames.Name = "lblVisitorNames"
        Me.lblVisitorNames.Size = New System.Drawing.Size(84, 13)
        Me.lblVisitorNames.TabIndex = 26
        Me.lblVisitorNames.Text = "Visitor Names"
        '
        'lblHomeNames
        '
        Me.lblHomeNames.AutoSize = True
        Me.lblHomeNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeNames.Location = New System.Drawing.Point(29, 83)
        Me.lblHomeNames.Name = "lblHomeNames"
        Me.lblHomeNames.Size = New System.Drawing.Size(81, 13)
        Me.lblHomeNames.TabIndex = 25
        Me.lblHomeNames.Text = "Home Names"
        '
        'tsPlayerANameVisitor
        '
        Me.tsPlayerANameVisitor.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPlayerANameVisitor.BackColor = System.Drawing.Color.Transparent
        Me.tsPlayerANameVisitor.BoxWidth = 100
        Me.tsPlayerANameVisitor.LabelWidth = 100
        Me.tsPlayerANameVisitor.Location = New System.Drawing.Point(317, 152)
        Me.tsPlayerANameVisitor.MaxLength = 25
        Me.tsPlayerANameVisitor.Name = "tsPlayerANameVisitor"
        Me.tsPlayerANameVisitor.Size = New System.Drawing.Size(200, 20)
        Me.tsPlayerANameVisitor.TabIndex = 3
        Me.tsPlayerANameVisitor.Text = Nothing
        Me.tsPlayerANameVisitor.TextLabel = "Player A  name:"
        '
        'tsPlayerANameHome
        '
        Me.tsPlayerANameHome.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPlayerANameHome.BackColor = System.Drawing.Color.Transparent
        Me.tsPlayerANameHome.BoxWidth = 100
        Me.tsPlayerANameHome.LabelWidth = 100
        Me.tsPlayerANameHome.Location = New System.Drawing.Point(44, 152)
        Me.tsPlayerANameHome.MaxLength = 25
        Me.tsPlayerANameHome.Name = "tsPlayerANameHome"
        Me.tsPlayerANameHome.Size = New System.Drawing.Size(200, 20)
        Me.tsPlayerANameHome.TabIndex = 2
        Me.tsPlayerANameHome.Text = Nothing
        Me.tsPlayerANameHome.TextLabel = "Player A name:"
        '
        'tsTeamNameVisitor
        '
        Me.tsTeamNameVisitor.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTeamNameVisitor.BackColor = System.Drawing.Color.Transparent
        Me.tsTeamNameVisitor.BoxWidth = 100
        Me.tsTeamNameVisitor.LabelWidth = 100
        Me.tsTeamNameVisitor.Location = New System.Drawing.Point(317, 115)
        Me.tsTeamNameVisitor.MaxLength = 25
        Me.tsTeamNameVisitor.Name = "tsTeamNameVisitor"
        Me.tsTeamNameVisitor.Size = New System.Drawing.Size(200, 20)
        Me.tsTeamNameVisitor.TabIndex = 1
        Me.tsTeamNameVisitor.Text = Nothing
        Me.tsTeamNameVisitor.TextLabel = "Team name:"
        '
        'tsTeamNameHome
        '
        Me.tsTeamNameHome.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsTeamNameHome.BackColor = System.Drawing.Color.Transparent
        Me.tsTeamNameHome.BoxWidth = 100
        Me.tsTeamNameHome.LabelWidth = 100
        Me.tsTeamNameHome.Location = New System.Drawing.Point(44, 115)
        Me.tsTeamNameHome.MaxLength = 25
        Me.tsTeamNameHome.Name = "tsTeamNameHome"
        Me.tsTeamNameHome.Size = New System.Drawing.Size(200, 20)
        Me.tsTeamNameHome.TabIndex = 0
        Me.tsTeamNameHome.Text = Nothing
        Me.tsTeamNameHome.TextLabel = "Team name:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnResetColors)
        Me.TabPage2.Controls.Add(Me.csHomeLEDs)
        Me.TabPage2.Controls.Add(Me.csText)
        Me.TabPage2.Controls.Add(Me.csVistorLEDs)
        Me.TabPage2.Controls.Add(Me.csCourtGameLEDs)
        Me.TabPage2.Controls.Add(Me.csNumberBackground)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.udSelectedThickness)
        Me.TabPage2.Controls.Add(Me.csSelectedElement)
        Me.TabPage2.Controls.Add(Me.csFormBackground)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(606, 339)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Color Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnResetColors
        '
        Me.btnResetColors.Location = New System.Drawing.Point(478, 299)
        Me.btnResetColors.Name = "btnResetColors"
        Me.btnResetColors.Size = New System.Drawing.Size(95, 23)
        Me.btnResetColors.TabIndex = 11
        Me.btnResetColors.Text = "Reset All Colors"
        Me.btnResetColors.UseVisualStyleBackColor = True
        '
        'csHomeLEDs
        '
        Me.csHomeLEDs.BackColor = System.Drawing.Color.Transparent
        Me.csHomeLEDs.ChangeButtonText = "Change"
        Me.csHomeLEDs.ColorLabel = "Home LEDs:"
        Me.csHomeLEDs.Location = New System.Drawing.Point(233, 118)
        Me.csHomeLEDs.Name = "csHomeLEDs"
        Me.csHomeLEDs.SelectedColor = System.Drawing.Color.Empty
        Me.csHomeLEDs.Size = New System.Drawing.Size(86, 39)
        Me.csHomeLEDs.TabIndex = 5
        '
        'csText
        '
        Me.csText.BackColor = System.Drawing.Color.Transparent
        Me.csText.ChangeButtonText = "Change"
        Me.csText.ColorLabel = "Text:"
        Me.csText.Location = New System.Drawing.Point(50, 118)
        Me.csText.Name = "csText"
        Me.csText.SelectedColor = System.Drawing.Color.Empty
        Me.csText.Size = New System.Drawing.Size(86, 39)
        Me.csText.TabIndex = 4
        '
        'csVistorLEDs
        '
        Me.csVistorLEDs.BackColor = System.Drawing.Color.Transparent
        Me.csVistorLEDs.ChangeButtonText = "Change"
        Me.csVistorLEDs.ColorLabel = "Vistor LEDs:"
        Me.csVistorLEDs.Location = New System.Drawing.Point(427, 118)
        Me.csVistorLEDs.Name = "csVistorLEDs"
        Me.csVistorLEDs.SelectedColor = System.Drawing.Color.Empty
        Me.csVistorLEDs.Size = New System.Drawing.Size(86, 39)
        Me.csVistorLEDs.TabIndex = 6
        '
        'csCourtGameLEDs
        '
        Me.csCourtGameLEDs.BackColor = System.Drawing.Color.Transparent
        Me.csCourtGameLEDs.ChangeButtonText = "Change"
        Me.csCourtGameLEDs.ColorLabel = "Court / Game LEDs:"
        Me.csCourtGameLEDs.Location = New System.Drawing.Point(427, 45)
        Me.csCourtGameLEDs.Name = "csCourtGameLEDs"
        Me.csCourtGameLEDs.SelectedColor = System.Drawing.Color.Empty
        Me.csCourtGameLEDs.Size = New System.Drawing.Size(121, 39)
        Me.csCourtGameLEDs.TabIndex = 2
        '
        'csNumberBackground
        '
        Me.csNumberBackground.BackColor = System.Drawing.Color.Transparent
        Me.csNumberBackground.ChangeButtonText = "Change"
        Me.csNumberBackground.ColorLabel = "Number background:"
        Me.csNumberBackground.Location = New System.Drawing.Point(233, 45)
        Me.csNumberBackground.Name = "csNumberBackground"
        Me.csNumberBackground.SelectedColor = System.Drawing.Color.Empty
        Me.csNumberBackground.Size = New System.Drawing.Size(125, 39)
        Me.csNumberBackground.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(47, 251)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Thickness:"
        '
        'udSelectedThickness
        '
        Me.udSelectedThickness.Location = New System.Drawing.Point(112, 249)
        Me.udSelectedThickness.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udSelectedThickness.Name = "udSelectedThickness"
        Me.udSelectedThickness.Size = New System.Drawing.Size(44, 20)
        Me.udSelectedThickness.TabIndex = 10
        '
        'csSelectedElement
        '
        Me.csSelectedElement.BackColor = System.Drawing.Color.Transparent
        Me.csSelectedElement.ChangeButtonText = "Change"
        Me.csSelectedElement.ColorLabel = "Selected element:"
        Me.csSelectedElement.Location = New System.Drawing.Point(50, 199)
        Me.csSelectedElement.Name = "csSelectedElement"
        Me.csSelectedElement.SelectedColor = System.Drawing.Color.Empty
        Me.csSelectedElement.Size = New System.Drawing.Size(109, 39)
        Me.csSelectedElement.TabIndex = 8
        '
        'csFormBackground
        '
        Me.csFormBackground.BackColor = System.Drawing.Color.Transparent
        Me.csFormBackground.ChangeButtonText = "Change"
        Me.csFormBackground.ColorLabel = "Background:"
        Me.csFormBackground.Location = New System.Drawing.Point(50, 45)
        Me.csFormBackground.Name = "csFormBackground"
        Me.csFormBackground.SelectedColor = System.Drawing.Color.Empty
        Me.csFormBackground.Size = New System.Drawing.Size(86, 39)
        Me.csFormBackground.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(614, 365)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ksShoesPitchedPlus2)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.ksvisitorringersPlayerBPlus1)
        Me.TabPage1.Controls.Add(Me.ksHomeRingersPlayerBPlus1)
        Me.TabPage1.Controls.Add(Me.ksvisitorringersPlayerAPlus1)
        Me.TabPage1.Controls.Add(Me.ksHomeRingersPlayerAPlus1)
        Me.TabPage1.Controls.Add(Me.ksVisitorScorePlayerBPlus3)
        Me.TabPage1.Controls.Add(Me.ksVisitorScorePlayerBPlus1)
        Me.TabPage1.Controls.Add(Me.ksHomeScorePlayerBPlus3)
        Me.TabPage1.Controls.Add(Me.ksHomeScorePlayerBPlus1)
        Me.TabPage1.Controls.Add(Me.ksVisitorScorePlayerAPlus3)
        Me.TabPage1.Controls.Add(Me.ksVisitorScorePlayerAPlus1)
        Me.TabPage1.Controls.Add(Me.ksHomeScorePlayerAPlus3)
        Me.TabPage1.Controls.Add(Me.ksNewGame)
        Me.TabPage1.Controls.Add(Me.ksHomeScorePlayerAPlus1)
        Me.TabPage1.Controls.Add(Me.btnResetKeys)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(606, 339)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Key Settings"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ksShoesPitchedPlus2
        '
        Me.ksShoesPitchedPlus2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksShoesPitchedPlus2.BackColor = System.Drawing.Color.Transparent
        Me.ksShoesPitchedPlus2.BackColorActive = System.Drawing.Color.Yellow
        Me.ksShoesPitchedPlus2.BoxWidth = 100
        Me.ksShoesPitchedPlus2.KeyCode = System.Windows.Forms.Keys.None
        Me.ksShoesPitchedPlus2.KeyLabel = "Shoes pitched + 2:"
        Me.ksShoesPitchedPlus2.KeyName = "Shoes Pitched + 2"
        Me.ksShoesPitchedPlus2.LabelWidth = 140
        Me.ksShoesPitchedPlus2.Location = New System.Drawing.Point(37, 253)
        Me.ksShoesPitchedPlus2.Name = "ksShoesPitchedPlus2"
        Me.ksShoesPitchedPlus2.Size = New System.Drawing.Size(240, 20)
        Me.ksShoesPitchedPlus2.TabIndex = 25
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(313, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Visitor Keys"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(22, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Home Keys"
        '
        'ksvisitorringersPlayerBPlus1
        '
        Me.ksvisitorringersPlayerBPlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksvisitorringersPlayerBPlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksvisitorringersPlayerBPlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksvisitorringersPlayerBPlus1.BoxWidth = 100
        Me.ksvisitorringersPlayerBPlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksvisitorringersPlayerBPlus1.KeyLabel = "Ringers player B +1:"
        Me.ksvisitorringersPlayerBPlus1.KeyName = "Visitor Ringers Player B +1"
        Me.ksvisitorringersPlayerBPlus1.LabelWidth = 140
        Me.ksvisitorringersPlayerBPlus1.Location = New System.Drawing.Point(329, 211)
        Me.ksvisitorringersPlayerBPlus1.Name = "ksvisitorringersPlayerBPlus1"
        Me.ksvisitorringersPlayerBPlus1.Size = New System.Drawing.Size(240, 20)
        Me.ksvisitorringersPlayerBPlus1.TabIndex = 22
        '
        'ksHomeRingersPlayerBPlus1
        '
        Me.ksHomeRingersPlayerBPlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksHomeRingersPlayerBPlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksHomeRingersPlayerBPlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksHomeRingersPlayerBPlus1.BoxWidth = 100
        Me.ksHomeRingersPlayerBPlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksHomeRingersPlayerBPlus1.KeyLabel = "Ringers player B +1:"
        Me.ksHomeRingersPlayerBPlus1.KeyName = "Home Ringers  Player B +1"
        Me.ksHomeRingersPlayerBPlus1.LabelWidth = 140
        Me.ksHomeRingersPlayerBPlus1.Location = New System.Drawing.Point(37, 211)
        Me.ksHomeRingersPlayerBPlus1.Name = "ksHomeRingersPlayerBPlus1"
        Me.ksHomeRingersPlayerBPlus1.Size = New System.Drawing.Size(240, 20)
        Me.ksHomeRingersPlayerBPlus1.TabIndex = 21
        '
        'ksvisitorringersPlayerAPlus1
        '
        Me.ksvisitorringersPlayerAPlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksvisitorringersPlayerAPlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksvisitorringersPlayerAPlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksvisitorringersPlayerAPlus1.BoxWidth = 100
        Me.ksvisitorringersPlayerAPlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksvisitorringersPlayerAPlus1.KeyLabel = "Ringers player A +1:"
        Me.ksvisitorringersPlayerAPlus1.KeyName = "visitor Ringers Player A +1"
        Me.ksvisitorringersPlayerAPlus1.LabelWidth = 140
        Me.ksvisitorringersPlayerAPlus1.Location = New System.Drawing.Point(329, 118)
        Me.ksvisitorringersPlayerAPlus1.Name = "ksvisitorringersPlayerAPlus1"
        Me.ksvisitorringersPlayerAPlus1.Size = New System.Drawing.Size(240, 20)
        Me.ksvisitorringersPlayerAPlus1.TabIndex = 20
        '
        'ksHomeRingersPlayerAPlus1
        '
        Me.ksHomeRingersPlayerAPlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksHomeRingersPlayerAPlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksHomeRingersPlayerAPlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksHomeRingersPlayerAPlus1.BoxWidth = 100
        Me.ksHomeRingersPlayerAPlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksHomeRingersPlayerAPlus1.KeyLabel = "Ringers player A +1:"
        Me.ksHomeRingersPlayerAPlus1.KeyName = "Home Ringers  Player A +1"
        Me.ksHomeRingersPlayerAPlus1.LabelWidth = 140
        Me.ksHomeRingersPlayerAPlus1.Location = New System.Drawing.Point(37, 118)
        Me.ksHomeRingersPlayerAPlus1.Name = "ksHomeRingersPlayerAPlus1"
        Me.ksHomeRingersPlayerAPlus1.Size = New System.Drawing.Size(240, 20)
        Me.ksHomeRingersPlayerAPlus1.TabIndex = 19
        '
        'ksVisitorScorePlayerBPlus3
        '
        Me.ksVisitorScorePlayerBPlus3.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksVisitorScorePlayerBPlus3.BackColor = System.Drawing.Color.Transparent
        Me.ksVisitorScorePlayerBPlus3.BackColorActive = System.Drawing.Color.Yellow
        Me.ksVisitorScorePlayerBPlus3.BoxWidth = 100
        Me.ksVisitorScorePlayerBPlus3.KeyCode = System.Windows.Forms.Keys.None
        Me.ksVisitorScorePlayerBPlus3.KeyLabel = "Score player B +3:"
        Me.ksVisitorScorePlayerBPlus3.KeyName = "Visitor Score Player B +3"
        Me.ksVisitorScorePlayerBPlus3.LabelWidth = 140
        Me.ksVisitorScorePlayerBPlus3.Location = New System.Drawing.Point(329, 188)
        Me.ksVisitorScorePlayerBPlus3.Name = "ksVisitorScorePlayerBPlus3"
        Me.ksVisitorScorePlayerBPlus3.Size = New System.Drawing.Size(240, 20)
        Me.ksVisitorScorePlayerBPlus3.TabIndex = 18
        '
        'ksVisitorScorePlayerBPlus1
        '
        Me.ksVisitorScorePlayerBPlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksVisitorScorePlayerBPlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksVisitorScorePlayerBPlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksVisitorScorePlayerBPlus1.BoxWidth = 100
        Me.ksVisitorScorePlayerBPlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksVisitorScorePlayerBPlus1.KeyLabel = "Score player B +1:"
        Me.ksVisitorScorePlayerBPlus1.KeyName = "visitor Score Player B +1"
        Me.ksVisitorScorePlayerBPlus1.LabelWidth = 140
        Me.ksVisitorScorePlayerBPlus1.Location = New System.Drawing.Point(329, 165)
        Me.ksVisitorScorePlayerBPlus1.Name = "ksVisitorScorePlayerBPlus1"
        Me.ksVisitorScorePlayerBPlus1.Size = New System.Drawing.Size(240, 20)
        Me.ksVisitorScorePlayerBPlus1.TabIndex = 16
        '
        'ksHomeScorePlayerBPlus3
        '
        Me.ksHomeScorePlayerBPlus3.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksHomeScorePlayerBPlus3.BackColor = System.Drawing.Color.Transparent
        Me.ksHomeScorePlayerBPlus3.BackColorActive = System.Drawing.Color.Yellow
        Me.ksHomeScorePlayerBPlus3.BoxWidth = 100
        Me.ksHomeScorePlayerBPlus3.KeyCode = System.Windows.Forms.Keys.None
        Me.ksHomeScorePlayerBPlus3.KeyLabel = "Score player B +3:"
        Me.ksHomeScorePlayerBPlus3.KeyName = "Home Score Player B +3"
        Me.ksHomeScorePlayerBPlus3.LabelWidth = 140
        Me.ksHomeScorePlayerBPlus3.Location = New System.Drawing.Point(37, 188)
        Me.ksHomeScorePlayerBPlus3.Name = "ksHomeScorePlayerBPlus3"
        Me.ksHomeScorePlayerBPlus3.Size = New System.Drawing.Size(240, 20)
        Me.ksHomeScorePlayerBPlus3.TabIndex = 17
        '
        'ksHomeScorePlayerBPlus1
        '
        Me.ksHomeScorePlayerBPlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksHomeScorePlayerBPlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksHomeScorePlayerBPlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksHomeScorePlayerBPlus1.BoxWidth = 100
        Me.ksHomeScorePlayerBPlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksHomeScorePlayerBPlus1.KeyLabel = "Score player B +1:"
        Me.ksHomeScorePlayerBPlus1.KeyName = "Home Score Player B +1"
        Me.ksHomeScorePlayerBPlus1.LabelWidth = 140
        Me.ksHomeScorePlayerBPlus1.Location = New System.Drawing.Point(37, 165)
        Me.ksHomeScorePlayerBPlus1.Name = "ksHomeScorePlayerBPlus1"
        Me.ksHomeScorePlayerBPlus1.Size = New System.Drawing.Size(240, 20)
        Me.ksHomeScorePlayerBPlus1.TabIndex = 15
        '
        'ksVisitorScorePlayerAPlus3
        '
        Me.ksVisitorScorePlayerAPlus3.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksVisitorScorePlayerAPlus3.BackColor = System.Drawing.Color.Transparent
        Me.ksVisitorScorePlayerAPlus3.BackColorActive = System.Drawing.Color.Yellow
        Me.ksVisitorScorePlayerAPlus3.BoxWidth = 100
        Me.ksVisitorScorePlayerAPlus3.KeyCode = System.Windows.Forms.Keys.None
        Me.ksVisitorScorePlayerAPlus3.KeyLabel = "Score player A +3:"
        Me.ksVisitorScorePlayerAPlus3.KeyName = "Visitor Score Player A +3"
        Me.ksVisitorScorePlayerAPlus3.LabelWidth = 140
        Me.ksVisitorScorePlayerAPlus3.Location = New System.Drawing.Point(329, 92)
        Me.ksVisitorScorePlayerAPlus3.Name = "ksVisitorScorePlayerAPlus3"
        Me.ksVisitorScorePlayerAPlus3.Size = New System.Drawing.Size(240, 20)
        Me.ksVisitorScorePlayerAPlus3.TabIndex = 8
        '
        'ksVisitorScorePlayerAPlus1
        '
        Me.ksVisitorScorePlayerAPlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksVisitorScorePlayerAPlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksVisitorScorePlayerAPlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksVisitorScorePlayerAPlus1.BoxWidth = 100
        Me.ksVisitorScorePlayerAPlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksVisitorScorePlayerAPlus1.KeyLabel = "Score player A +1:"
        Me.ksVisitorScorePlayerAPlus1.KeyName = "Visitor Score Player A +1"
        Me.ksVisitorScorePlayerAPlus1.LabelWidth = 140
        Me.ksVisitorScorePlayerAPlus1.Location = New System.Drawing.Point(329, 66)
        Me.ksVisitorScorePlayerAPlus1.Name = "ksVisitorScorePlayerAPlus1"
        Me.ksVisitorScorePlayerAPlus1.Size = New System.Drawing.Size(240, 20)
        Me.ksVisitorScorePlayerAPlus1.TabIndex = 6
        '
        'ksHomeScorePlayerAPlus3
        '
        Me.ksHomeScorePlayerAPlus3.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksHomeScorePlayerAPlus3.BackColor = System.Drawing.Color.Transparent
        Me.ksHomeScorePlayerAPlus3.BackColorActive = System.Drawing.Color.Yellow
        Me.ksHomeScorePlayerAPlus3.BoxWidth = 100
        Me.ksHomeScorePlayerAPlus3.KeyCode = System.Windows.Forms.Keys.None
        Me.ksHomeScorePlayerAPlus3.KeyLabel = "Score player A +3:"
        Me.ksHomeScorePlayerAPlus3.KeyName = "Home Score Player A +3"
        Me.ksHomeScorePlayerAPlus3.LabelWidth = 140
        Me.ksHomeScorePlayerAPlus3.Location = New System.Drawing.Point(37, 92)
        Me.ksHomeScorePlayerAPlus3.Name = "ksHomeScorePlayerAPlus3"
        Me.ksHomeScorePlayerAPlus3.Size = New System.Drawing.Size(240, 20)
        Me.ksHomeScorePlayerAPlus3.TabIndex = 7
        '
        'ksNewGame
        '
        Me.ksNewGame.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksNewGame.BackColor = System.Drawing.Color.Transparent
        Me.ksNewGame.BackColorActive = System.Drawing.Color.Yellow
        Me.ksNewGame.BoxWidth = 100
        Me.ksNewGame.KeyCode = System.Windows.Forms.Keys.None
        Me.ksNewGame.KeyLabel = "New game:"
        Me.ksNewGame.KeyName = "New Game"
        Me.ksNewGame.LabelWidth = 140
        Me.ksNewGame.Location = New System.Drawing.Point(329, 253)
        Me.ksNewGame.Name = "ksNewGame"
        Me.ksNewGame.Size = New System.Drawing.Size(240, 20)
        Me.ksNewGame.TabIndex = 12
        '
        'ksHomeScorePlayerAPlus1
        '
        Me.ksHomeScorePlayerAPlus1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ksHomeScorePlayerAPlus1.BackColor = System.Drawing.Color.Transparent
        Me.ksHomeScorePlayerAPlus1.BackColorActive = System.Drawing.Color.Yellow
        Me.ksHomeScorePlayerAPlus1.BoxWidth = 100
        Me.ksHomeScorePlayerAPlus1.KeyCode = System.Windows.Forms.Keys.None
        Me.ksHomeScorePlayerAPlus1.KeyLabel = "Score player A +1:"
        Me.ksHomeScorePlayerAPlus1.KeyName = "Home Score Player A +1"
        Me.ksHomeScorePlayerAPlus1.LabelWidth = 140
        Me.ksHomeScorePlayerAPlus1.Location = New System.Drawing.Point(37, 66)
        Me.ksHomeScorePlayerAPlus1.Name = "ksHomeScorePlayerAPlus1"
        Me.ksHomeScorePlayerAPlus1.Size = New System.Drawing.Size(240, 20)
        Me.ksHomeScorePlayerAPlus1.TabIndex = 5
        '
        'btnResetKeys
        '
        Me.btnResetKeys.Location = New System.Drawing.Point(474, 293)
        Me.btnResetKeys.Name = "btnResetKeys"
        Me.btnResetKeys.Size = New System.Drawing.Size(95, 23)
        Me.btnResetKeys.TabIndex = 14
        Me.btnResetKeys.Text = "Reset All Keys"
        Me.btnResetKeys.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(210, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Click on current key to change."
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 425)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options - Horseshoe Scoreboard for League Doubles"
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.udSelectedThickness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents chkShowControlScreen As System.Windows.Forms.CheckBox
    Friend WithEvents dsDigitType As GALRARIX.Options.DigitTypeSelect
    Friend WithEvents tsTitle As GALRARIX.Options.TextSelect
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents tsTeamNameVisitor As GALRARIX.Options.TextSelect
    Friend WithEvents tsTeamNameHome As GALRARIX.Options.TextSelect
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnResetColors As System.Windows.Forms.Button
    Friend WithEvents csHomeLEDs As GALRARIX.Options.ColorSelect
    Friend WithEvents csText As GALRARIX.Options.ColorSelect
    Friend WithEvents csVistorLEDs As GALRARIX.Options.ColorSelect
    Friend WithEvents csCourtGameLEDs As GALRARIX.Options.ColorSelect
    Friend WithEvents csNumberBackground As GALRARIX.Options.ColorSelect
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents udSelectedThickness As System.Windows.Forms.NumericUpDown
    Friend WithEvents csSelectedElement As GALRARIX.Options.ColorSelect
    Friend WithEvents csFormBackground As GALRARIX.Options.ColorSelect
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tsPlayerANameVisitor As GALRARIX.Options.TextSelect
    Friend WithEvents tsPlayerANameHome As GALRARIX.Options.TextSelect
    Friend WithEvents lblVisitorNames As System.Windows.Forms.Label
    Friend WithEvents lblHomeNames As System.Windows.Forms.Label
    Friend WithEvents tsPlayerBNameVisitor As GALRARIX.Options.TextSelect
    Friend WithEvents tsPlayerBNameHome As GALRARIX.Options.TextSelect
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ksvisitorringersPlayerBPlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents ksHomeRingersPlayerBPlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents ksvisitorringersPlayerAPlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents ksHomeRingersPlayerAPlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents ksVisitorScorePlayerBPlus3 As GALRARIX.Options.KeySelect
    Friend WithEvents ksVisitorScorePlayerBPlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents ksHomeScorePlayerBPlus3 As GALRARIX.Options.KeySelect
    Friend WithEvents ksHomeScorePlayerBPlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents ksVisitorScorePlayerAPlus3 As GALRARIX.Options.KeySelect
    Friend WithEvents ksVisitorScorePlayerAPlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents ksHomeScorePlayerAPlus3 As GALRARIX.Options.KeySelect
    Friend WithEvents ksNewGame As GALRARIX.Options.KeySelect
    Friend WithEvents ksHomeScorePlayerAPlus1 As GALRARIX.Options.KeySelect
    Friend WithEvents btnResetKeys As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ksShoesPitchedPlus2 As GALRARIX.Options.KeySelect
End Class
End Namespace
