<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEgypt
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEgypt))
        Me.FadeIn = New System.Windows.Forms.Timer(Me.components)
        Me.FadeOut = New System.Windows.Forms.Timer(Me.components)
        Me.NextTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MoveGoldPiece = New System.Windows.Forms.Timer(Me.components)
        Me.ShrinkClue = New System.Windows.Forms.Timer(Me.components)
        Me.AnimateFlames = New System.Windows.Forms.Timer(Me.components)
        Me.FlapTheJaw = New System.Windows.Forms.Timer(Me.components)
        Me.SecondHand = New System.Windows.Forms.Timer(Me.components)
        Me.Mouth = New System.Windows.Forms.PictureBox
        Me.Elsa = New System.Windows.Forms.PictureBox
        Me.Flame_03 = New System.Windows.Forms.PictureBox
        Me.PanelProblem = New System.Windows.Forms.Panel
        Me.Value3 = New System.Windows.Forms.Label
        Me.txtAnswer = New System.Windows.Forms.TextBox
        Me.lblProblemType = New System.Windows.Forms.Label
        Me.Value2 = New System.Windows.Forms.Label
        Me.Value1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Flame_02 = New System.Windows.Forms.PictureBox
        Me.Flame_01 = New System.Windows.Forms.PictureBox
        Me.Clue = New System.Windows.Forms.PictureBox
        Me.btnDone = New System.Windows.Forms.PictureBox
        Me.Fader = New System.Windows.Forms.PictureBox
        Me.SliderMessage = New LorlaLor.ctlSlideMessage
        Me.CtlclueCounter = New LorlaLor.ctlclueCounter
        Me.CtlGoldCounter = New LorlaLor.ctlGoldCounter
        CType(Me.Mouth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Elsa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Flame_03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelProblem.SuspendLayout()
        CType(Me.Flame_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Flame_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Clue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FadeIn
        '
        Me.FadeIn.Interval = 500
        '
        'FadeOut
        '
        Me.FadeOut.Interval = 500
        '
        'NextTimer
        '
        Me.NextTimer.Interval = 1500
        '
        'MoveGoldPiece
        '
        Me.MoveGoldPiece.Interval = 1
        '
        'ShrinkClue
        '
        Me.ShrinkClue.Interval = 10
        '
        'AnimateFlames
        '
        Me.AnimateFlames.Interval = 150
        '
        'FlapTheJaw
        '
        Me.FlapTheJaw.Interval = 1000
        '
        'SecondHand
        '
        Me.SecondHand.Interval = 1000
        '
        'Mouth
        '
        Me.Mouth.BackgroundImage = Global.LorlaLor.My.Resources.Resources.HeadFlapper
        Me.Mouth.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Mouth.Location = New System.Drawing.Point(67, 458)
        Me.Mouth.Name = "Mouth"
        Me.Mouth.Size = New System.Drawing.Size(51, 29)
        Me.Mouth.TabIndex = 33
        Me.Mouth.TabStop = False
        Me.Mouth.Visible = False
        '
        'Elsa
        '
        Me.Elsa.BackColor = System.Drawing.Color.Transparent
        Me.Elsa.BackgroundImage = Global.LorlaLor.My.Resources.Resources.Elsa
        Me.Elsa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Elsa.Location = New System.Drawing.Point(-104, 348)
        Me.Elsa.Name = "Elsa"
        Me.Elsa.Size = New System.Drawing.Size(348, 375)
        Me.Elsa.TabIndex = 34
        Me.Elsa.TabStop = False
        Me.Elsa.Visible = False
        '
        'Flame_03
        '
        Me.Flame_03.BackColor = System.Drawing.Color.Transparent
        Me.Flame_03.BackgroundImage = Global.LorlaLor.My.Resources.Resources.Flame_03_01
        Me.Flame_03.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Flame_03.Location = New System.Drawing.Point(302, 245)
        Me.Flame_03.Name = "Flame_03"
        Me.Flame_03.Size = New System.Drawing.Size(39, 47)
        Me.Flame_03.TabIndex = 30
        Me.Flame_03.TabStop = False
        Me.Flame_03.Visible = False
        '
        'PanelProblem
        '
        Me.PanelProblem.BackColor = System.Drawing.Color.Transparent
        Me.PanelProblem.BackgroundImage = CType(resources.GetObject("PanelProblem.BackgroundImage"), System.Drawing.Image)
        Me.PanelProblem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelProblem.Controls.Add(Me.Value3)
        Me.PanelProblem.Controls.Add(Me.txtAnswer)
        Me.PanelProblem.Controls.Add(Me.lblProblemType)
        Me.PanelProblem.Controls.Add(Me.Value2)
        Me.PanelProblem.Controls.Add(Me.Value1)
        Me.PanelProblem.Controls.Add(Me.Label1)
        Me.PanelProblem.Location = New System.Drawing.Point(305, 179)
        Me.PanelProblem.Name = "PanelProblem"
        Me.PanelProblem.Size = New System.Drawing.Size(377, 314)
        Me.PanelProblem.TabIndex = 31
        Me.PanelProblem.Visible = False
        '
        'Value3
        '
        Me.Value3.BackColor = System.Drawing.Color.Transparent
        Me.Value3.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value3.Location = New System.Drawing.Point(32, 46)
        Me.Value3.Name = "Value3"
        Me.Value3.Size = New System.Drawing.Size(228, 52)
        Me.Value3.TabIndex = 29
        Me.Value3.Text = "5"
        Me.Value3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Value3.Visible = False
        '
        'txtAnswer
        '
        Me.txtAnswer.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtAnswer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAnswer.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnswer.Location = New System.Drawing.Point(78, 230)
        Me.txtAnswer.Name = "txtAnswer"
        Me.txtAnswer.Size = New System.Drawing.Size(166, 56)
        Me.txtAnswer.TabIndex = 28
        Me.txtAnswer.TabStop = False
        Me.txtAnswer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblProblemType
        '
        Me.lblProblemType.BackColor = System.Drawing.Color.Transparent
        Me.lblProblemType.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProblemType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblProblemType.Location = New System.Drawing.Point(76, 150)
        Me.lblProblemType.Name = "lblProblemType"
        Me.lblProblemType.Size = New System.Drawing.Size(41, 53)
        Me.lblProblemType.TabIndex = 24
        Me.lblProblemType.Text = "+"
        '
        'Value2
        '
        Me.Value2.BackColor = System.Drawing.Color.Transparent
        Me.Value2.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value2.Location = New System.Drawing.Point(32, 98)
        Me.Value2.Name = "Value2"
        Me.Value2.Size = New System.Drawing.Size(228, 52)
        Me.Value2.TabIndex = 22
        Me.Value2.Text = "5"
        Me.Value2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value1
        '
        Me.Value1.BackColor = System.Drawing.Color.Transparent
        Me.Value1.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value1.Location = New System.Drawing.Point(32, 150)
        Me.Value1.Name = "Value1"
        Me.Value1.Size = New System.Drawing.Size(228, 52)
        Me.Value1.TabIndex = 21
        Me.Value1.Text = "3"
        Me.Value1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(77, 169)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 58)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "____________________"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Flame_02
        '
        Me.Flame_02.BackColor = System.Drawing.Color.Transparent
        Me.Flame_02.BackgroundImage = Global.LorlaLor.My.Resources.Resources.Flame_02_01
        Me.Flame_02.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Flame_02.Location = New System.Drawing.Point(679, 218)
        Me.Flame_02.Name = "Flame_02"
        Me.Flame_02.Size = New System.Drawing.Size(0, 57)
        Me.Flame_02.TabIndex = 29
        Me.Flame_02.TabStop = False
        Me.Flame_02.Visible = False
        '
        'Flame_01
        '
        Me.Flame_01.BackColor = System.Drawing.Color.Transparent
        Me.Flame_01.BackgroundImage = Global.LorlaLor.My.Resources.Resources.Flame_01_01
        Me.Flame_01.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Flame_01.Location = New System.Drawing.Point(27, 186)
        Me.Flame_01.Name = "Flame_01"
        Me.Flame_01.Size = New System.Drawing.Size(66, 72)
        Me.Flame_01.TabIndex = 28
        Me.Flame_01.TabStop = False
        Me.Flame_01.Visible = False
        '
        'Clue
        '
        Me.Clue.BackColor = System.Drawing.Color.Transparent
        Me.Clue.BackgroundImage = CType(resources.GetObject("Clue.BackgroundImage"), System.Drawing.Image)
        Me.Clue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Clue.Location = New System.Drawing.Point(1500, 600)
        Me.Clue.Name = "Clue"
        Me.Clue.Size = New System.Drawing.Size(207, 189)
        Me.Clue.TabIndex = 4
        Me.Clue.TabStop = False
        Me.Clue.Visible = False
        '
        'btnDone
        '
        Me.btnDone.BackColor = System.Drawing.Color.Transparent
        Me.btnDone.BackgroundImage = Global.LorlaLor.My.Resources.Resources.Answer
        Me.btnDone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDone.Location = New System.Drawing.Point(393, 501)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(189, 50)
        Me.btnDone.TabIndex = 27
        Me.btnDone.TabStop = False
        '
        'Fader
        '
        Me.Fader.BackColor = System.Drawing.Color.Transparent
        Me.Fader.Location = New System.Drawing.Point(918, 620)
        Me.Fader.Name = "Fader"
        Me.Fader.Size = New System.Drawing.Size(100, 50)
        Me.Fader.TabIndex = 3
        Me.Fader.TabStop = False
        Me.Fader.Visible = False
        '
        'SliderMessage
        '
        Me.SliderMessage.BackColor = System.Drawing.Color.Transparent
        Me.SliderMessage.Location = New System.Drawing.Point(366, 27)
        Me.SliderMessage.Name = "SliderMessage"
        Me.SliderMessage.Size = New System.Drawing.Size(611, 109)
        Me.SliderMessage.TabIndex = 2
        '
        'CtlclueCounter
        '
        Me.CtlclueCounter.BackColor = System.Drawing.Color.Transparent
        Me.CtlclueCounter.Location = New System.Drawing.Point(26, 25)
        Me.CtlclueCounter.Name = "CtlclueCounter"
        Me.CtlclueCounter.Size = New System.Drawing.Size(323, 53)
        Me.CtlclueCounter.TabIndex = 1
        '
        'CtlGoldCounter
        '
        Me.CtlGoldCounter.BackColor = System.Drawing.Color.Transparent
        Me.CtlGoldCounter.Location = New System.Drawing.Point(54, 72)
        Me.CtlGoldCounter.Name = "CtlGoldCounter"
        Me.CtlGoldCounter.Size = New System.Drawing.Size(306, 64)
        Me.CtlGoldCounter.TabIndex = 0
        '
        'frmEgypt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(989, 682)
        Me.Controls.Add(Me.Flame_02)
        Me.Controls.Add(Me.Mouth)
        Me.Controls.Add(Me.Elsa)
        Me.Controls.Add(Me.Flame_03)
        Me.Controls.Add(Me.PanelProblem)
        Me.Controls.Add(Me.Flame_01)
        Me.Controls.Add(Me.Clue)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.Fader)
        Me.Controls.Add(Me.SliderMessage)
        Me.Controls.Add(Me.CtlclueCounter)
        Me.Controls.Add(Me.CtlGoldCounter)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1005, 720)
        Me.MinimumSize = New System.Drawing.Size(1005, 720)
        Me.Name = "frmEgypt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LorlaLor - Math Adventures"
        CType(Me.Mouth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Elsa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Flame_03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelProblem.ResumeLayout(False)
        Me.PanelProblem.PerformLayout()
        CType(Me.Flame_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Flame_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Clue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlGoldCounter As LorlaLor.ctlGoldCounter
    Friend WithEvents CtlclueCounter As LorlaLor.ctlclueCounter
    Friend WithEvents SliderMessage As LorlaLor.ctlSlideMessage
    Friend WithEvents FadeIn As System.Windows.Forms.Timer
    Friend WithEvents FadeOut As System.Windows.Forms.Timer
    Friend WithEvents Fader As System.Windows.Forms.PictureBox
    Friend WithEvents Clue As System.Windows.Forms.PictureBox
    Friend WithEvents NextTimer As System.Windows.Forms.Timer
    Friend WithEvents btnDone As System.Windows.Forms.PictureBox
    Friend WithEvents MoveGoldPiece As System.Windows.Forms.Timer
    Friend WithEvents ShrinkClue As System.Windows.Forms.Timer
    Friend WithEvents Flame_01 As System.Windows.Forms.PictureBox
    Friend WithEvents Flame_02 As System.Windows.Forms.PictureBox
    Friend WithEvents Flame_03 As System.Windows.Forms.PictureBox
    Friend WithEvents AnimateFlames As System.Windows.Forms.Timer
    Friend WithEvents PanelProblem As System.Windows.Forms.Panel
    Friend WithEvents Value3 As System.Windows.Forms.Label
    Friend WithEvents txtAnswer As System.Windows.Forms.TextBox
    Friend WithEvents lblProblemType As System.Windows.Forms.Label
    Friend WithEvents Value2 As System.Windows.Forms.Label
    Friend WithEvents Value1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Mouth As System.Windows.Forms.PictureBox
    Friend WithEvents Elsa As System.Windows.Forms.PictureBox
    Friend WithEvents FlapTheJaw As System.Windows.Forms.Timer
    Friend WithEvents SecondHand As System.Windows.Forms.Timer
End Class
