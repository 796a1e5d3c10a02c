Namespace Horseshoe_Scoreboard_for_League_Doubles
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmController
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmController))
        Me.MyHighlight = New GALRARIX.Common.Highlight()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lednShoesPitched = New MD.LED.LEDNumber()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lednGame = New MD.LED.LEDNumber()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lednCourt = New MD.LED.LEDNumber()
        Me.lednTotalVisitor = New MD.LED.LEDNumber()
        Me.lednTotalHome = New MD.LED.LEDNumber()
        Me.lblCreatedBy = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lednHandicapVisitor = New MD.LED.LEDNumber()
        Me.lednHandicapHome = New MD.LED.LEDNumber()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lednScoreVisitorPlayerB = New MD.LED.LEDNumber()
        Me.lednRingersVisitorPlayerB = New MD.LED.LEDNumber()
        Me.lblTeamPlayerNameVistorB = New System.Windows.Forms.Label()
        Me.lednScoreVisitorPlayerA = New MD.LED.LEDNumber()
        Me.lednRingersVisitorPlayerA = New MD.LED.LEDNumber()
        Me.lblTeamPlayerNameVistorA = New System.Windows.Forms.Label()
        Me.lblTeamNameVisitor = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lednRingersHomePlayerB = New MD.LED.LEDNumber()
        Me.lednScoreHomePlayerB = New MD.LED.LEDNumber()
        Me.lblTeamPlayerNameHomeB = New System.Windows.Forms.Label()
        Me.lednRingersHomePlayerA = New MD.LED.LEDNumber()
        Me.lednScoreHomePlayerA = New MD.LED.LEDNumber()
        Me.lblTeamPlayerNameHomeA = New System.Windows.Forms.Label()
        Me.lblTeamNameHome = New System.Windows.Forms.Label()
        Me.btnHAScorePlus1 = New System.Windows.Forms.Button()
        Me.btnHARingersPlus1 = New System.Windows.Forms.Button()
        Me.btnVARingersPlus1 = New System.Windows.Forms.Button()
        Me.btnVAScorePlus1 = New System.Windows.Forms.Button()
        Me.btnHBScorePlus1 = New System.Windows.Forms.Button()
        Me.btnHBRingersPlus1 = New System.Windows.Forms.Button()
        Me.btnVBRingersPlus1 = New System.Windows.Forms.Button()
        Me.btnVBScorePlus1 = New System.Windows.Forms.Button()
        Me.btnHAScorePlus3 = New System.Windows.Forms.Button()
        Me.btnHBScorePlus3 = New System.Windows.Forms.Button()
        Me.btnVBScorePlus3 = New System.Windows.Forms.Button()
        Me.btnVAScorePlus3 = New System.Windows.Forms.Button()
        Me.btnShoesPitchedMinus2 = New System.Windows.Forms.Button()
        Me.btnShoesPitchedPlus2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnHAScoreMinus1 = New System.Windows.Forms.Button()
        Me.btnHBScoreMinus1 = New System.Windows.Forms.Button()
        Me.btnVAScoreMinus1 = New System.Windows.Forms.Button()
        Me.btnVBScoreMinus1 = New System.Windows.Forms.Button()
        Me.btnHARingersMinus1 = New System.Windows.Forms.Button()
        Me.btnHBRingersMinus1 = New System.Windows.Forms.Button()
        Me.btnVBRingersMinus1 = New System.Windows.Forms.Button()
        Me.btnVARingersMinus1 = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'MyHighlight
        '
        Me.MyHighlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MyHighlight.HideHighlight = False
        Me.MyHighlight.Location = New System.Drawing.Point(351, 352)
        Me.MyHighlight.Name = "MyHighlight"
        Me.MyHighlight.Size = New System.Drawing.Size(80, 33)
        Me.MyHighlight.TabIndex = 70
        Me.MyHighlight.TabStop = False
        Me.MyHighlight.Thickness = CType(0, Long)
        '
        'lblTitle
        '
        Me.lblTitle.CausesValidation = False
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(40, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(877, 31)
        Me.lblTitle.TabIndex = 69
        Me.lblTitle.Text = "Monday Night League Group 1g"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(776, 380)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(147, 26)
        Me.Label17.TabIndex = 68
        Me.Label17.Text = "TOTAL"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(34, 378)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(142, 26)
        Me.Label16.TabIndex = 67
        Me.Label16.Text = "TOTAL"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lednShoesPitched
        '
        Me.lednShoesPitched.BackColor = System.Drawing.Color.Black
        Me.lednShoesPitched.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednShoesPitched.FontSize = 90
        Me.lednShoesPitched.ForeColor = System.Drawing.Color.Yellow
        Me.lednShoesPitched.Location = New System.Drawing.Point(417, 421)
        Me.lednShoesPitched.MaxValue = CType(99, Long)
        Me.lednShoesPitched.Name = "lednShoesPitched"
        Me.lednShoesPitched.PaddingHoriz = 10
        Me.lednShoesPitched.PaddingVertical = 10
        Me.lednShoesPitched.Size = New System.Drawing.Size(135, 110)
        Me.lednShoesPitched.Spacing = 15
        Me.lednShoesPitched.TabIndex = 12
        Me.lednShoesPitched.Text = "98"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(611, 380)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(137, 24)
        Me.Label15.TabIndex = 65
        Me.Label15.Text = "HANDICAP"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(426, 366)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(126, 50)
        Me.Label14.TabIndex = 64
        Me.Label14.Text = "SHOES PITCHED"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(428, 214)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 21)
        Me.Label13.TabIndex = 63
        Me.Label13.Text = "GAME"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lednGame
        '
        Me.lednGame.BackColor = System.Drawing.Color.Black
        Me.lednGame.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednGame.FontSize = 75
        Me.lednGame.ForeColor = System.Drawing.Color.Yellow
        Me.lednGame.Location = New System.Drawing.Point(426, 244)
        Me.lednGame.MaxValue = CType(99, Long)
        Me.lednGame.Name = "lednGame"
        Me.lednGame.PaddingHoriz = 9
        Me.lednGame.PaddingVertical = 9
        Me.lednGame.Size = New System.Drawing.Size(117, 93)
        Me.lednGame.Spacing = 15
        Me.lednGame.TabIndex = 11
        Me.lednGame.Text = "2"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(428, 78)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(115, 25)
        Me.Label12.TabIndex = 61
        Me.Label12.Text = "COURT"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lednCourt
        '
        Me.lednCourt.BackColor = System.Drawing.Color.Black
        Me.lednCourt.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednCourt.FontSize = 75
        Me.lednCourt.ForeColor = System.Drawing.Color.Yellow
        Me.lednCourt.Location = New System.Drawing.Point(426, 110)
        Me.lednCourt.MaxValue = CType(99, Long)
        Me.lednCourt.Name = "lednCourt"
        Me.lednCourt.PaddingHoriz = 9
        Me.lednCourt.PaddingVertical = 9
        Me.lednCourt.Size = New System.Drawing.Size(117, 93)
        Me.lednCourt.Spacing = 15
        Me.lednCourt.TabIndex = 10
        Me.lednCourt.Text = "13"
        '
        'lednTotalVisitor
        '
        Me.lednTotalVisitor.BackColor = System.Drawing.Color.Black
        Me.lednTotalVisitor.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednTotalVisitor.FontSize = 100
        Me.lednTotalVisitor.ForeColor = System.Drawing.Color.Red
        Me.lednTotalVisitor.Location = New System.Drawing.Point(776, 411)
        Me.lednTotalVisitor.MaxValue = CType(99, Long)
        Me.lednTotalVisitor.Name = "lednTotalVisitor"
        Me.lednTotalVisitor.PaddingHoriz = 10
        Me.lednTotalVisitor.PaddingVertical = 10
        Me.lednTotalVisitor.Size = New System.Drawing.Size(147, 120)
        Me.lednTotalVisitor.Spacing = 15
        Me.lednTotalVisitor.TabIndex = 59
        Me.lednTotalVisitor.TabStop = False
        Me.lednTotalVisitor.Text = "78"
        '
        'lednTotalHome
        '
        Me.lednTotalHome.BackColor = System.Drawing.Color.Black
        Me.lednTotalHome.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednTotalHome.FontSize = 100
        Me.lednTotalHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednTotalHome.Location = New System.Drawing.Point(34, 411)
        Me.lednTotalHome.MaxValue = CType(99, Long)
        Me.lednTotalHome.Name = "lednTotalHome"
        Me.lednTotalHome.PaddingHoriz = 10
        Me.lednTotalHome.PaddingVertical = 10
        Me.lednTotalHome.Size = New System.Drawing.Size(147, 120)
        Me.lednTotalHome.Spacing = 15
        Me.lednTotalHome.TabIndex = 58
        Me.lednTotalHome.TabStop = False
        Me.lednTotalHome.Text = "67"
        '
        'lblCreatedBy
        '
        Me.lblCreatedBy.AutoSize = True
        Me.lblCreatedBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreatedBy.ForeColor = System.Drawing.Color.White
        Me.lblCreatedBy.Location = New System.Drawing.Point(384, 51)
        Me.lblCreatedBy.Name = "lblCreatedBy"
        Me.lblCreatedBy.Size = New System.Drawing.Size(200, 18)
        Me.lblCreatedBy.TabIndex = 57
        Me.lblCreatedBy.Text = "www.tallyboard.example"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(216, 378)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(137, 26)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "HANDICAP"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lednHandicapVisitor
        '
        Me.lednHandicapVisitor.BackColor = System.Drawing.Color.Black
        Me.lednHandicapVisitor.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednHandicapVisitor.FontSize = 75
        Me.lednHandicapVisitor.ForeColor = System.Drawing.Color.Red
        Me.lednHandicapVisitor.Location = New System.Drawing.Point(621, 409)
        Me.lednHandicapVisitor.MaxValue = CType(99, Long)
        Me.lednHandicapVisitor.Name = "lednHandicapVisitor"
        Me.lednHandicapVisitor.PaddingHoriz = 9
        Me.lednHandicapVisitor.PaddingVertical = 9
        Me.lednHandicapVisitor.Size = New System.Drawing.Size(117, 93)
        Me.lednHandicapVisitor.Spacing = 15
        Me.lednHandicapVisitor.TabIndex = 9
        Me.lednHandicapVisitor.Text = "7"
        '
        'lednHandicapHome
        '
        Me.lednHandicapHome.BackColor = System.Drawing.Color.Black
        Me.lednHandicapHome.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednHandicapHome.FontSize = 75
        Me.lednHandicapHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednHandicapHome.Location = New System.Drawing.Point(226, 409)
        Me.lednHandicapHome.MaxValue = CType(99, Long)
        Me.lednHandicapHome.Name = "lednHandicapHome"
        Me.lednHandicapHome.PaddingHoriz = 9
        Me.lednHandicapHome.PaddingVertical = 9
        Me.lednHandicapHome.Size = New System.Drawing.Size(117, 93)
        Me.lednHandicapHome.Spacing = 15
        Me.lednHandicapHome.TabIndex = 8
        Me.lednHandicapHome.Text = "5"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(616, 209)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 26)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "RINGERS"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(795, 209)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 26)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "SCORE"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lednScoreVisitorPlayerB
        '
        Me.lednScoreVisitorPlayerB.BackColor = System.Drawing.Color.Black
        Me.lednScoreVisitorPlayerB.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednScoreVisitorPlayerB.FontSize = 75
        Me.lednScoreVisitorPlayerB.ForeColor = System.Drawing.Color.Red
        Me.lednScoreVisitorPlayerB.Location = New System.Drawing.Point(804, 242)
        Me.lednScoreVisitorPlayerB.MaxValue = CType(99, Long)
        Me.lednScoreVisitorPlayerB.Name = "lednScoreVisitorPlayerB"
        Me.lednScoreVisitorPlayerB.PaddingHoriz = 10
        Me.lednScoreVisitorPlayerB.PaddingVertical = 10
        Me.lednScoreVisitorPlayerB.Size = New System.Drawing.Size(119, 95)
        Me.lednScoreVisitorPlayerB.Spacing = 15
        Me.lednScoreVisitorPlayerB.TabIndex = 7
        Me.lednScoreVisitorPlayerB.Text = "22"
        '
        'lednRingersVisitorPlayerB
        '
        Me.lednRingersVisitorPlayerB.BackColor = System.Drawing.Color.Black
        Me.lednRingersVisitorPlayerB.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednRingersVisitorPlayerB.FontSize = 75
        Me.lednRingersVisitorPlayerB.ForeColor = System.Drawing.Color.Red
        Me.lednRingersVisitorPlayerB.Location = New System.Drawing.Point(616, 242)
        Me.lednRingersVisitorPlayerB.MaxValue = CType(99, Long)
        Me.lednRingersVisitorPlayerB.Name = "lednRingersVisitorPlayerB"
        Me.lednRingersVisitorPlayerB.PaddingHoriz = 10
        Me.lednRingersVisitorPlayerB.PaddingVertical = 10
        Me.lednRingersVisitorPlayerB.Size = New System.Drawing.Size(119, 95)
        Me.lednRingersVisitorPlayerB.Spacing = 15
        Me.lednRingersVisitorPlayerB.TabIndex = 6
        Me.lednRingersVisitorPlayerB.Text = "5"
        '
        'lblTeamPlayerNameVistorB
        '
        Me.lblTeamPlayerNameVistorB.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamPlayerNameVistorB.ForeColor = System.Drawing.Color.White
        Me.lblTeamPlayerNameVistorB.Location = New System.Drawing.Point(603, 342)
        Me.lblTeamPlayerNameVistorB.Name = "lblTeamPlayerNameVistorB"
        Me.lblTeamPlayerNameVistorB.Size = New System.Drawing.Size(315, 28)
        Me.lblTeamPlayerNameVistorB.TabIndex = 49
        Me.lblTeamPlayerNameVistorB.Text = "Visitor Player 2g"
        Me.lblTeamPlayerNameVistorB.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lednScoreVisitorPlayerA
        '
        Me.lednScoreVisitorPlayerA.BackColor = System.Drawing.Color.Black
        Me.lednScoreVisitorPlayerA.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednScoreVisitorPlayerA.FontSize = 75
        Me.lednScoreVisitorPlayerA.ForeColor = System.Drawing.Color.Red
        Me.lednScoreVisitorPlayerA.Location = New System.Drawing.Point(804, 108)
        Me.lednScoreVisitorPlayerA.MaxValue = CType(99, Long)
        Me.lednScoreVisitorPlayerA.Name = "lednScoreVisitorPlayerA"
        Me.lednScoreVisitorPlayerA.PaddingHoriz = 10
        Me.lednScoreVisitorPlayerA.PaddingVertical = 10
        Me.lednScoreVisitorPlayerA.Size = New System.Drawing.Size(119, 95)
        Me.lednScoreVisitorPlayerA.Spacing = 15
        Me.lednScoreVisitorPlayerA.TabIndex = 5
        Me.lednScoreVisitorPlayerA.Text = "49"
        '
        'lednRingersVisitorPlayerA
        '
        Me.lednRingersVisitorPlayerA.BackColor = System.Drawing.Color.Black
        Me.lednRingersVisitorPlayerA.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednRingersVisitorPlayerA.FontSize = 75
        Me.lednRingersVisitorPlayerA.ForeColor = System.Drawing.Color.Red
        Me.lednRingersVisitorPlayerA.Location = New System.Drawing.Point(616, 108)
        Me.lednRingersVisitorPlayerA.MaxValue = CType(99, Long)
        Me.lednRingersVisitorPlayerA.Name = "lednRingersVisitorPlayerA"
        Me.lednRingersVisitorPlayerA.PaddingHoriz = 10
        Me.lednRingersVisitorPlayerA.PaddingVertical = 10
        Me.lednRingersVisitorPlayerA.Size = New System.Drawing.Size(119, 95)
        Me.lednRingersVisitorPlayerA.Spacing = 15
        Me.lednRingersVisitorPlayerA.TabIndex = 4
        Me.lednRingersVisitorPlayerA.Text = "17"
        '
        'lblTeamPlayerNameVistorA
        '
        Me.lblTeamPlayerNameVistorA.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamPlayerNameVistorA.ForeColor = System.Drawing.Color.White
        Me.lblTeamPlayerNameVistorA.Location = New System.Drawing.Point(616, 75)
        Me.lblTeamPlayerNameVistorA.Name = "lblTeamPlayerNameVistorA"
        Me.lblTeamPlayerNameVistorA.Size = New System.Drawing.Size(302, 28)
        Me.lblTeamPlayerNameVistorA.TabIndex = 46
        Me.lblTeamPlayerNameVistorA.Text = "Visitor Player 1g"
        Me.lblTeamPlayerNameVistorA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTeamNameVisitor
        '
        Me.lblTeamNameVisitor.CausesValidation = False
        Me.lblTeamNameVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamNameVisitor.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameVisitor.Location = New System.Drawing.Point(616, 46)
        Me.lblTeamNameVisitor.Name = "lblTeamNameVisitor"
        Me.lblTeamNameVisitor.Size = New System.Drawing.Size(298, 31)
        Me.lblTeamNameVisitor.TabIndex = 45
        Me.lblTeamNameVisitor.Text = "Visitor Team Nameg"
        Me.lblTeamNameVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(222, 209)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 26)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "RINGERS"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(44, 209)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 26)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "SCORE"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lednRingersHomePlayerB
        '
        Me.lednRingersHomePlayerB.BackColor = System.Drawing.Color.Black
        Me.lednRingersHomePlayerB.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednRingersHomePlayerB.FontSize = 75
        Me.lednRingersHomePlayerB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednRingersHomePlayerB.Location = New System.Drawing.Point(222, 242)
        Me.lednRingersHomePlayerB.MaxValue = CType(99, Long)
        Me.lednRingersHomePlayerB.Name = "lednRingersHomePlayerB"
        Me.lednRingersHomePlayerB.PaddingHoriz = 10
        Me.lednRingersHomePlayerB.PaddingVertical = 10
        Me.lednRingersHomePlayerB.Size = New System.Drawing.Size(119, 95)
        Me.lednRingersHomePlayerB.Spacing = 15
        Me.lednRingersHomePlayerB.TabIndex = 3
        Me.lednRingersHomePlayerB.Text = "12"
        '
        'lednScoreHomePlayerB
        '
        Me.lednScoreHomePlayerB.BackColor = System.Drawing.Color.Black
        Me.lednScoreHomePlayerB.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednScoreHomePlayerB.FontSize = 75
        Me.lednScoreHomePlayerB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednScoreHomePlayerB.Location = New System.Drawing.Point(34, 242)
        Me.lednScoreHomePlayerB.MaxValue = CType(99, Long)
        Me.lednScoreHomePlayerB.Name = "lednScoreHomePlayerB"
        Me.lednScoreHomePlayerB.PaddingHoriz = 10
        Me.lednScoreHomePlayerB.PaddingVertical = 10
        Me.lednScoreHomePlayerB.Size = New System.Drawing.Size(119, 95)
        Me.lednScoreHomePlayerB.Spacing = 15
        Me.lednScoreHomePlayerB.TabIndex = 2
        Me.lednScoreHomePlayerB.Text = "33"
        '
        'lblTeamPlayerNameHomeB
        '
        Me.lblTeamPlayerNameHomeB.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamPlayerNameHomeB.ForeColor = System.Drawing.Color.White
        Me.lblTeamPlayerNameHomeB.Location = New System.Drawing.Point(29, 342)
        Me.lblTeamPlayerNameHomeB.Name = "lblTeamPlayerNameHomeB"
        Me.lblTeamPlayerNameHomeB.Size = New System.Drawing.Size(316, 28)
        Me.lblTeamPlayerNameHomeB.TabIndex = 40
        Me.lblTeamPlayerNameHomeB.Text = "Home Player 2g" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblTeamPlayerNameHomeB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lednRingersHomePlayerA
        '
        Me.lednRingersHomePlayerA.BackColor = System.Drawing.Color.Black
        Me.lednRingersHomePlayerA.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednRingersHomePlayerA.FontSize = 75
        Me.lednRingersHomePlayerA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednRingersHomePlayerA.Location = New System.Drawing.Point(222, 110)
        Me.lednRingersHomePlayerA.MaxValue = CType(99, Long)
        Me.lednRingersHomePlayerA.Name = "lednRingersHomePlayerA"
        Me.lednRingersHomePlayerA.PaddingHoriz = 10
        Me.lednRingersHomePlayerA.PaddingVertical = 10
        Me.lednRingersHomePlayerA.Size = New System.Drawing.Size(119, 95)
        Me.lednRingersHomePlayerA.Spacing = 15
        Me.lednRingersHomePlayerA.TabIndex = 1
        Me.lednRingersHomePlayerA.Text = "7"
        '
        'lednScoreHomePlayerA
        '
        Me.lednScoreHomePlayerA.BackColor = System.Drawing.Color.Black
        Me.lednScoreHomePlayerA.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednScoreHomePlayerA.FontSize = 75
        Me.lednScoreHomePlayerA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednScoreHomePlayerA.Location = New System.Drawing.Point(34, 110)
        Me.lednScoreHomePlayerA.MaxValue = CType(99, Long)
        Me.lednScoreHomePlayerA.Name = "lednScoreHomePlayerA"
        Me.lednScoreHomePlayerA.PaddingHoriz = 10
        Me.lednScoreHomePlayerA.PaddingVertical = 10
        Me.lednScoreHomePlayerA.Size = New System.Drawing.Size(119, 95)
        Me.lednScoreHomePlayerA.Spacing = 15
        Me.lednScoreHomePlayerA.TabIndex = 0
        Me.lednScoreHomePlayerA.Text = "29"
        '
        'lblTeamPlayerNameHomeA
        '
        Me.lblTeamPlayerNameHomeA.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamPlayerNameHomeA.ForeColor = System.Drawing.Color.White
        Me.lblTeamPlayerNameHomeA.Location = New System.Drawing.Point(34, 77)
        Me.lblTeamPlayerNameHomeA.Name = "lblTeamPlayerNameHomeA"
        Me.lblTeamPlayerNameHomeA.Size = New System.Drawing.Size(311, 28)
        Me.lblTeamPlayerNameHomeA.TabIndex = 37
        Me.lblTeamPlayerNameHomeA.Text = "Home Player 1g"
        Me.lblTeamPlayerNameHomeA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTeamNameHome
        '
        Me.lblTeamNameHome.CausesValidation = False
        Me.lblTeamNameHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamNameHome.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameHome.Location = New System.Drawing.Point(39, 47)
        Me.lblTeamNameHome.Name = "lblTeamNameHome"
        Me.lblTeamNameHome.Size = New System.Drawing.Size(306, 31)
        Me.lblTeamNameHome.TabIndex = 29
        Me.lblTeamNameHome.Text = "Home Team Nameg"
        Me.lblTeamNameHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnHAScorePlus1
        '
        Me.btnHAScorePlus1.Location = New System.Drawing.Point(159, 146)
        Me.btnHAScorePlus1.Name = "btnHAScorePlus1"
        Me.btnHAScorePlus1.Size = New System.Drawing.Size(36, 30)
        Me.btnHAScorePlus1.TabIndex = 34
        Me.btnHAScorePlus1.TabStop = False
        Me.btnHAScorePlus1.Text = "+1"
        Me.btnHAScorePlus1.UseVisualStyleBackColor = True
        '
        'btnHARingersPlus1
        '
        Me.btnHARingersPlus1.Location = New System.Drawing.Point(348, 129)
        Me.btnHARingersPlus1.Name = "btnHARingersPlus1"
        Me.btnHARingersPlus1.Size = New System.Drawing.Size(36, 30)
        Me.btnHARingersPlus1.TabIndex = 33
        Me.btnHARingersPlus1.TabStop = False
        Me.btnHARingersPlus1.Text = "+1"
        Me.btnHARingersPlus1.UseVisualStyleBackColor = True
        '
        'btnVARingersPlus1
        '
        Me.btnVARingersPlus1.Location = New System.Drawing.Point(574, 127)
        Me.btnVARingersPlus1.Name = "btnVARingersPlus1"
        Me.btnVARingersPlus1.Size = New System.Drawing.Size(36, 30)
        Me.btnVARingersPlus1.TabIndex = 28
        Me.btnVARingersPlus1.TabStop = False
        Me.btnVARingersPlus1.Text = "+1"
        Me.btnVARingersPlus1.UseVisualStyleBackColor = True
        '
        'btnVAScorePlus1
        '
        Me.btnVAScorePlus1.Location = New System.Drawing.Point(762, 146)
        Me.btnVAScorePlus1.Name = "btnVAScorePlus1"
        Me.btnVAScorePlus1.Size = New System.Drawing.Size(36, 30)
        Me.btnVAScorePlus1.TabIndex = 74
        Me.btnVAScorePlus1.TabStop = False
        Me.btnVAScorePlus1.Text = "+1"
        Me.btnVAScorePlus1.UseVisualStyleBackColor = True
        '
        'btnHBScorePlus1
        '
        Me.btnHBScorePlus1.Location = New System.Drawing.Point(159, 277)
        Me.btnHBScorePlus1.Name = "btnHBScorePlus1"
        Me.btnHBScorePlus1.Size = New System.Drawing.Size(36, 30)
        Me.btnHBScorePlus1.TabIndex = 75
        Me.btnHBScorePlus1.TabStop = False
        Me.btnHBScorePlus1.Text = "+1"
        Me.btnHBScorePlus1.UseVisualStyleBackColor = True
        '
        'btnHBRingersPlus1
        '
        Me.btnHBRingersPlus1.Location = New System.Drawing.Point(348, 261)
        Me.btnHBRingersPlus1.Name = "btnHBRingersPlus1"
        Me.btnHBRingersPlus1.Size = New System.Drawing.Size(36, 30)
        Me.btnHBRingersPlus1.TabIndex = 76
        Me.btnHBRingersPlus1.TabStop = False
        Me.btnHBRingersPlus1.Text = "+1"
        Me.btnHBRingersPlus1.UseVisualStyleBackColor = True
        '
        'btnVBRingersPlus1
        '
        Me.btnVBRingersPlus1.Location = New System.Drawing.Point(574, 261)
        Me.btnVBRingersPlus1.Name = "btnVBRingersPlus1"
        Me.btnVBRingersPlus1.Size = New System.Drawing.Size(36, 30)
        Me.btnVBRingersPlus1.TabIndex = 77
        Me.btnVBRingersPlus1.TabStop = False
        Me.btnVBRingersPlus1.Text = "+1"
        Me.btnVBRingersPlus1.UseVisualStyleBackColor = True
        '
        'btnVBScorePlus1
        '
        Me.btnVBScorePlus1.Location = New System.Drawing.Point(762, 277)
        Me.btnVBScorePlus1.Name = "btnVBScorePlus1"
        Me.btnVBScorePlus1.Size = New System.Drawing.Size(36, 30)
        Me.btnVBScorePlus1.TabIndex = 78
        Me.btnVBScorePlus1.TabStop = False
        Me.btnVBScorePlus1.Text = "+1"
        Me.btnVBScorePlus1.UseVisualStyleBackColor = True
        '
        'btnHAScorePlus3
        '
        Me.btnHAScorePlus3.Location = New System.Drawing.Point(159, 110)
        Me.btnHAScorePlus3.Name = "btnHAScorePlus3"
        Me.btnHAScorePlus3.Size = New System.Drawing.Size(36, 30)
        Me.btnHAScorePlus3.TabIndex = 27
        Me.btnHAScorePlus3.TabStop = False
        Me.btnHAScorePlus3.Text = "+3"
        Me.btnHAScorePlus3.UseVisualStyleBackColor = True
        '
        'btnHBScorePlus3
        '
        Me.btnHBScorePlus3.Location = New System.Drawing.Point(159, 240)
        Me.btnHBScorePlus3.Name = "btnHBScorePlus3"
        Me.btnHBScorePlus3.Size = New System.Drawing.Size(36, 30)
        Me.btnHBScorePlus3.TabIndex = 80
        Me.btnHBScorePlus3.TabStop = False
        Me.btnHBScorePlus3.Text = "+3"
        Me.btnHBScorePlus3.UseVisualStyleBackColor = True
        '
        'btnVBScorePlus3
        '
        Me.btnVBScorePlus3.Location = New System.Drawing.Point(762, 241)
        Me.btnVBScorePlus3.Name = "btnVBScorePlus3"
        Me.btnVBScorePlus3.Size = New System.Drawing.Size(36, 30)
        Me.btnVBScorePlus3.TabIndex = 82
        Me.btnVBScorePlus3.TabStop = False
        Me.btnVBScorePlus3.Text = "+3"
        Me.btnVBScorePlus3.UseVisualStyleBackColor = True
        '
        'btnVAScorePlus3
        '
        Me.btnVAScorePlus3.Location = New System.Drawing.Point(762, 110)
        Me.btnVAScorePlus3.Name = "btnVAScorePlus3"
        Me.btnVAScorePlus3.Size = New System.Drawing.Size(36, 30)
        Me.btnVAScorePlus3.TabIndex = 81
        Me.btnVAScorePlus3.TabStop = False
        Me.btnVAScorePlus3.Text = "+3"
        Me.btnVAScorePlus3.UseVisualStyleBackColor = True
        '
        'btnShoesPitchedMinus2
        '
        Me.btnShoesPitchedMinus2.Location = New System.Drawing.Point(557, 483)
        Me.btnShoesPitchedMinus2.Name = "btnShoesPitchedMinus2"
        Me.btnShoesPitchedMinus2.Size = New System.Drawing.Size(36, 23)
        Me.btnShoesPitchedMinus2.TabIndex = 84
        Me.btnShoesPitchedMinus2.TabStop = False
        Me.btnShoesPitchedMinus2.Text = "-2"
        Me.btnShoesPitchedMinus2.UseVisualStyleBackColor = True
        '
        'btnShoesPitchedPlus2
        '
        Me.btnShoesPitchedPlus2.Location = New System.Drawing.Point(557, 450)
        Me.btnShoesPitchedPlus2.Name = "btnShoesPitchedPlus2"
        Me.btnShoesPitchedPlus2.Size = New System.Drawing.Size(36, 30)
        Me.btnShoesPitchedPlus2.TabIndex = 83
        Me.btnShoesPitchedPlus2.TabStop = False
        Me.btnShoesPitchedPlus2.Text = "+2"
        Me.btnShoesPitchedPlus2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(391, 342)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(82, 23)
        Me.Button1.TabIndex = 85
        Me.Button1.TabStop = False
        Me.Button1.Text = "New Game"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnHAScoreMinus1
        '
        Me.btnHAScoreMinus1.Location = New System.Drawing.Point(159, 182)
        Me.btnHAScoreMinus1.Name = "btnHAScoreMinus1"
        Me.btnHAScoreMinus1.Size = New System.Drawing.Size(36, 23)
        Me.btnHAScoreMinus1.TabIndex = 86
        Me.btnHAScoreMinus1.TabStop = False
        Me.btnHAScoreMinus1.Text = "-1"
        Me.btnHAScoreMinus1.UseVisualStyleBackColor = True
        '
        'btnHBScoreMinus1
        '
        Me.btnHBScoreMinus1.Location = New System.Drawing.Point(159, 314)
        Me.btnHBScoreMinus1.Name = "btnHBScoreMinus1"
        Me.btnHBScoreMinus1.Size = New System.Drawing.Size(36, 23)
        Me.btnHBScoreMinus1.TabIndex = 87
        Me.btnHBScoreMinus1.TabStop = False
        Me.btnHBScoreMinus1.Text = "-1"
        Me.btnHBScoreMinus1.UseVisualStyleBackColor = True
        '
        'btnVAScoreMinus1
        '
        Me.btnVAScoreMinus1.Location = New System.Drawing.Point(762, 182)
        Me.btnVAScoreMinus1.Name = "btnVAScoreMinus1"
        Me.btnVAScoreMinus1.Size = New System.Drawing.Size(36, 23)
        Me.btnVAScoreMinus1.TabIndex = 88
        Me.btnVAScoreMinus1.TabStop = False
        Me.btnVAScoreMinus1.Text = "-1"
        Me.btnVAScoreMinus1.UseVisualStyleBackColor = True
        '
        'btnVBScoreMinus1
        '
        Me.btnVBScoreMinus1.Location = New System.Drawing.Point(762, 313)
        Me.btnVBScoreMinus1.Name = "btnVBScoreMinus1"
        Me.btnVBScoreMinus1.Size = New System.Drawing.Size(36, 23)
        Me.btnVBScoreMinus1.TabIndex = 89
        Me.btnVBScoreMinus1.TabStop = False
        Me.btnVBScoreMinus1.Text = "-1"
        Me.btnVBScoreMinus1.UseVisualStyleBackColor = True
        '
        'btnHARingersMinus1
        '
        Me.btnHARingersMinus1.Location = New System.Drawing.Point(348, 162)
        Me.btnHARingersMinus1.Name = "btnHARingersMinus1"
        Me.btnHARingersMinus1.Size = New System.Drawing.Size(36, 23)
        Me.btnHARingersMinus1.TabIndex = 90
        Me.btnHARingersMinus1.TabStop = False
        Me.btnHARingersMinus1.Text = "-1"
        Me.btnHARingersMinus1.UseVisualStyleBackColor = True
        '
        'btnHBRingersMinus1
        '
        Me.btnHBRingersMinus1.Location = New System.Drawing.Point(348, 294)
        Me.btnHBRingersMinus1.Name = "btnHBRingersMinus1"
        Me.btnHBRingersMinus1.Size = New System.Drawing.Size(36, 23)
        Me.btnHBRingersMinus1.TabIndex = 91
        Me.btnHBRingersMinus1.TabStop = False
        Me.btnHBRingersMinus1.Text = "-1"
        Me.btnHBRingersMinus1.UseVisualStyleBackColor = True
        '
        'btnVBRingersMinus1
        '
        Me.btnVBRingersMinus1.Location = New System.Drawing.Point(574, 294)
        Me.btnVBRingersMinus1.Name = "btnVBRingersMinus1"
        Me.btnVBRingersMinus1.Size = New System.Drawing.Size(36, 23)
        Me.btnVBRingersMinus1.TabIndex = 93
        Me.btnVBRingersMinus1.TabStop = False
        Me.btnVBRingersMinus1.Text = "-1"
        Me.btnVBRingersMinus1.UseVisualStyleBackColor = True
        '
        'btnVARingersMinus1
        '
        Me.btnVARingersMinus1.Location = New System.Drawing.Point(574, 162)
        Me.btnVARingersMinus1.Name = "btnVARingersMinus1"
        Me.btnVARingersMinus1.Size = New System.Drawing.Size(36, 23)
        Me.btnVARingersMinus1.TabIndex = 92
        Me.btnVARingersMinus1.TabStop = False
        Me.btnVARingersMinus1.Text = "-1"
        Me.btnVARingersMinus1.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(479, 342)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(82, 23)
        Me.btnExit.TabIndex = 94
        Me.btnExit.TabStop = False
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmController
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(952, 539)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnVBRingersMinus1)
        Me.Controls.Add(Me.btnVARingersMinus1)
        Me.Controls.Add(Me.btnHBRingersMinus1)
        Me.Controls.Add(Me.btnHARingersMinus1)
        Me.Controls.Add(Me.btnVBScoreMinus1)
        Me.Controls.Add(Me.btnVAScoreMinus1)
        Me.Controls.Add(Me.btnHBScoreMinus1)
        Me.Controls.Add(Me.btnHAScoreMinus1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnShoesPitchedMinus2)
        Me.Controls.Add(Me.btnShoesPitchedPlus2)
        Me.Controls.Add(Me.btnVBScorePlus3)
        Me.Controls.Add(Me.btnVAScorePlus3)
        Me.Controls.Add(Me.btnHBScorePlus3)
        Me.Controls.Add(Me.btnHAScorePlus3)
        Me.Controls.Add(Me.btnVBScorePlus1)
        Me.Controls.Add(Me.btnVBRingersPlus1)
        Me.Controls.Add(Me.btnHBRingersPlus1)
        Me.Controls.Add(Me.btnHBScorePlus1)
        Me.Controls.Add(Me.btnVAScorePlus1)
        Me.Controls.Add(Me.btnVARingersPlus1)
        Me.Controls.Add(Me.btnHARingersPlus1)
        Me.Controls.Add(Me.btnHAScorePlus1)
        Me.Controls.Add(Me.MyHighlight)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lednShoesPitched)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lednGame)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lednCourt)
        Me.Controls.Add(Me.lednTotalVisitor)
        Me.Controls.Add(Me.lednTotalHome)
        Me.Controls.Add(Me.lblCreatedBy)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lednHandicapVisitor)
        Me.Controls.Add(Me.lednHandicapHome)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lednScoreVisitorPlayerB)
        Me.Controls.Add(Me.lednRingersVisitorPlayerB)
        Me.Controls.Add(Me.lblTeamPlayerNameVistorB)
        Me.Controls.Add(Me.lednScoreVisitorPlayerA)
        Me.Controls.Add(Me.lednRingersVisitorPlayerA)
        Me.Controls.Add(Me.lblTeamPlayerNameVistorA)
        Me.Controls.Add(Me.lblTeamNameVisitor)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lednRingersHomePlayerB)
        Me.Controls.Add(Me.lednScoreHomePlayerB)
        Me.Controls.Add(Me.lblTeamPlayerNameHomeB)
        Me.Controls.Add(Me.lednRingersHomePlayerA)
        Me.Controls.Add(Me.lednScoreHomePlayerA)
        Me.Controls.Add(Me.lblTeamPlayerNameHomeA)
        Me.Controls.Add(Me.lblTeamNameHome)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmController"
        Me.Text = "Control Screen - Horeseshoe Scoreboard for League Doubles"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyHighlight As GALRARIX.Common.Highlight
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lednShoesPitched As MD.LED.LEDNumber
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lednGame As MD.LED.LEDNumber
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lednCourt As MD.LED.LEDNumber
    Friend WithEvents lednTotalVisitor As MD.LED.LEDNumber
    Friend WithEvents lednTotalHome As MD.LED.LEDNumber
    Friend WithEvents lblCreatedBy As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lednHandicapVisitor As MD.LED.LEDNumber
    Friend WithEvents lednHandicapHome As MD.LED.LEDNumber
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lednScoreVisitorPlayerB As MD.LED.LEDNumber
    Friend WithEvents lednRingersVisitorPlayerB As MD.LED.LEDNumber
    Friend WithEvents lblTeamPlayerNameVistorB As System.Windows.Forms.Label
    Friend WithEvents lednScoreVisitorPlayerA As MD.LED.LEDNumber
    Friend WithEvents lednRingersVisitorPlayerA As MD.LED.LEDNumber
    Friend WithEvents lblTeamPlayerNameVistorA As System.Windows.Forms.Label
    Friend WithEvents lblTeamNameVisitor As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lednRingersHomePlayerB As MD.LED.LEDNumber
    Friend WithEvents lednScoreHomePlayerB As MD.LED.LEDNumber
    Friend WithEvents lblTeamPlayerNameHomeB As System.Windows.Forms.Label
    Friend WithEvents lednRingersHomePlayerA As MD.LED.LEDNumber
    Friend WithEvents lednScoreHomePlayerA As MD.LED.LEDNumber
    Friend WithEvents lblTeamPlayerNameHomeA As System.Windows.Forms.Label
    Friend WithEvents lblTeamNameHome As System.Windows.Forms.Label
    Friend WithEvents btnHAScorePlus1 As System.Windows.Forms.Button
    Friend WithEvents btnHARingersPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnVARingersPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnVAScorePlus1 As System.Windows.Forms.Button
    Friend WithEvents btnHBScorePlus1 As System.Windows.Forms.Button
    Friend WithEvents btnHBRingersPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnVBRingersPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnVBScorePlus1 As System.Windows.Forms.Button
    Friend WithEvents btnHAScorePlus3 As System.Windows.Forms.Button
    Friend WithEvents btnHBScorePlus3 As System.Windows.Forms.Button
    Friend WithEvents btnVBScorePlus3 As System.Windows.Forms.Button
    Friend WithEvents btnVAScorePlus3 As System.Windows.Forms.Button
    Friend WithEvents btnShoesPitchedMinus2 As System.Windows.Forms.Button
    Friend WithEvents btnShoesPitchedPlus2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnHAScoreMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnHBScoreMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnVAScoreMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnVBScoreMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnHARingersMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnHBRingersMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnVBRingersMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnVARingersMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button

End Class
End Namespace
