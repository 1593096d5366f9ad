<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArcadeVersus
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArcadeVersus))
        Me.NextTimer = New System.Windows.Forms.Timer(Me.components)
        Me.btnDone = New System.Windows.Forms.PictureBox()
        Me.PanelProblem = New System.Windows.Forms.Panel()
        Me.Value3 = New System.Windows.Forms.Label()
        Me.txtAnswer = New System.Windows.Forms.TextBox()
        Me.lblProblemType = New System.Windows.Forms.Label()
        Me.Value2 = New System.Windows.Forms.Label()
        Me.Value1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SecondHand = New System.Windows.Forms.Timer(Me.components)
        Me.Hair = New System.Windows.Forms.PictureBox()
        Me.PanelProblem2 = New System.Windows.Forms.Panel()
        Me.Value3a = New System.Windows.Forms.Label()
        Me.txtAnswer2 = New System.Windows.Forms.TextBox()
        Me.lblProblemType2 = New System.Windows.Forms.Label()
        Me.Value2a = New System.Windows.Forms.Label()
        Me.Value1a = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.HairWave = New System.Windows.Forms.Timer(Me.components)
        Me.ClockAnim = New System.Windows.Forms.PictureBox()
        Me.ElsaThink = New System.Windows.Forms.Timer(Me.components)
        Me.vs = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.StepTimer = New System.Windows.Forms.Timer(Me.components)
        Me.InfoPanel = New System.Windows.Forms.Panel()
        Me.btnGo = New System.Windows.Forms.PictureBox()
        Me.Input2 = New System.Windows.Forms.TextBox()
        Me.CtlCheckBoxProbs1 = New LorlaLor.ctlCheckBoxProbs()
        Me.Input = New System.Windows.Forms.TextBox()
        Me.CtlStatusBar = New LorlaLor.ctlStatusBar()
        Me.ElsaCount = New LorlaLor.ctlCounter()
        Me.MyCount = New LorlaLor.ctlCounter()
        Me.SliderMessage = New LorlaLor.ctlSlideMessage()
        Me.btnBack = New System.Windows.Forms.PictureBox()
        CType(Me.btnDone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelProblem.SuspendLayout()
        CType(Me.Hair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelProblem2.SuspendLayout()
        CType(Me.ClockAnim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InfoPanel.SuspendLayout()
        CType(Me.btnGo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NextTimer
        '
        Me.NextTimer.Interval = 1500
        '
        'btnDone
        '
        Me.btnDone.BackColor = System.Drawing.Color.Transparent
        Me.btnDone.BackgroundImage = My.Resources.Resources.Answer
        Me.btnDone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDone.Location = New System.Drawing.Point(715, 420)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(198, 57)
        Me.btnDone.TabIndex = 27
        Me.btnDone.TabStop = False
        Me.btnDone.Visible = False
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
        Me.PanelProblem.Location = New System.Drawing.Point(-4, 90)
        Me.PanelProblem.Name = "PanelProblem"
        Me.PanelProblem.Size = New System.Drawing.Size(377, 314)
        Me.PanelProblem.TabIndex = 26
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
        Me.txtAnswer.ReadOnly = True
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
        'SecondHand
        '
        Me.SecondHand.Interval = 750
        '
        'Hair
        '
        Me.Hair.BackColor = System.Drawing.Color.Transparent
        Me.Hair.BackgroundImage = My.Resources.Resources.Hair__1_
        Me.Hair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Hair.Location = New System.Drawing.Point(-105, 406)
        Me.Hair.Name = "Hair"
        Me.Hair.Size = New System.Drawing.Size(348, 217)
        Me.Hair.TabIndex = 33
        Me.Hair.TabStop = False
        '
        'PanelProblem2
        '
        Me.PanelProblem2.BackColor = System.Drawing.Color.Transparent
        Me.PanelProblem2.BackgroundImage = CType(resources.GetObject("PanelProblem2.BackgroundImage"), System.Drawing.Image)
        Me.PanelProblem2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelProblem2.Controls.Add(Me.Value3a)
        Me.PanelProblem2.Controls.Add(Me.txtAnswer2)
        Me.PanelProblem2.Controls.Add(Me.lblProblemType2)
        Me.PanelProblem2.Controls.Add(Me.Value2a)
        Me.PanelProblem2.Controls.Add(Me.Value1a)
        Me.PanelProblem2.Controls.Add(Me.Label6)
        Me.PanelProblem2.Location = New System.Drawing.Point(620, 90)
        Me.PanelProblem2.Name = "PanelProblem2"
        Me.PanelProblem2.Size = New System.Drawing.Size(377, 314)
        Me.PanelProblem2.TabIndex = 34
        '
        'Value3a
        '
        Me.Value3a.BackColor = System.Drawing.Color.Transparent
        Me.Value3a.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value3a.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value3a.Location = New System.Drawing.Point(32, 46)
        Me.Value3a.Name = "Value3a"
        Me.Value3a.Size = New System.Drawing.Size(228, 52)
        Me.Value3a.TabIndex = 29
        Me.Value3a.Text = "5"
        Me.Value3a.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Value3a.Visible = False
        '
        'txtAnswer2
        '
        Me.txtAnswer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtAnswer2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAnswer2.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnswer2.Location = New System.Drawing.Point(78, 230)
        Me.txtAnswer2.Name = "txtAnswer2"
        Me.txtAnswer2.Size = New System.Drawing.Size(166, 56)
        Me.txtAnswer2.TabIndex = 28
        Me.txtAnswer2.TabStop = False
        Me.txtAnswer2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblProblemType2
        '
        Me.lblProblemType2.BackColor = System.Drawing.Color.Transparent
        Me.lblProblemType2.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProblemType2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblProblemType2.Location = New System.Drawing.Point(76, 150)
        Me.lblProblemType2.Name = "lblProblemType2"
        Me.lblProblemType2.Size = New System.Drawing.Size(41, 53)
        Me.lblProblemType2.TabIndex = 24
        Me.lblProblemType2.Text = "+"
        '
        'Value2a
        '
        Me.Value2a.BackColor = System.Drawing.Color.Transparent
        Me.Value2a.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value2a.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value2a.Location = New System.Drawing.Point(32, 98)
        Me.Value2a.Name = "Value2a"
        Me.Value2a.Size = New System.Drawing.Size(228, 52)
        Me.Value2a.TabIndex = 22
        Me.Value2a.Text = "5"
        Me.Value2a.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value1a
        '
        Me.Value1a.BackColor = System.Drawing.Color.Transparent
        Me.Value1a.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value1a.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value1a.Location = New System.Drawing.Point(32, 150)
        Me.Value1a.Name = "Value1a"
        Me.Value1a.Size = New System.Drawing.Size(228, 52)
        Me.Value1a.TabIndex = 21
        Me.Value1a.Text = "3"
        Me.Value1a.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(77, 169)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(208, 58)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "____________________"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HairWave
        '
        Me.HairWave.Interval = 250
        '
        'ClockAnim
        '
        Me.ClockAnim.BackColor = System.Drawing.Color.Transparent
        Me.ClockAnim.BackgroundImage = My.Resources.Resources.clock0
        Me.ClockAnim.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClockAnim.Location = New System.Drawing.Point(240, 476)
        Me.ClockAnim.Name = "ClockAnim"
        Me.ClockAnim.Size = New System.Drawing.Size(69, 82)
        Me.ClockAnim.TabIndex = 35
        Me.ClockAnim.TabStop = False
        Me.ClockAnim.Visible = False
        '
        'ElsaThink
        '
        Me.ElsaThink.Interval = 13
        '
        'vs
        '
        Me.vs.BackColor = System.Drawing.Color.Transparent
        Me.vs.BackgroundImage = CType(resources.GetObject("vs.BackgroundImage"), System.Drawing.Image)
        Me.vs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.vs.Location = New System.Drawing.Point(404, -7)
        Me.vs.Name = "vs"
        Me.vs.Size = New System.Drawing.Size(180, 577)
        Me.vs.TabIndex = 39
        Me.vs.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Location = New System.Drawing.Point(212, 564)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(135, 59)
        Me.PictureBox2.TabIndex = 40
        Me.PictureBox2.TabStop = False
        '
        'StepTimer
        '
        Me.StepTimer.Interval = 6500
        '
        'InfoPanel
        '
        Me.InfoPanel.BackColor = System.Drawing.Color.Transparent
        Me.InfoPanel.BackgroundImage = CType(resources.GetObject("InfoPanel.BackgroundImage"), System.Drawing.Image)
        Me.InfoPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.InfoPanel.Controls.Add(Me.btnGo)
        Me.InfoPanel.Controls.Add(Me.Input2)
        Me.InfoPanel.Controls.Add(Me.CtlCheckBoxProbs1)
        Me.InfoPanel.Controls.Add(Me.Input)
        Me.InfoPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoPanel.Location = New System.Drawing.Point(0, 0)
        Me.InfoPanel.Name = "InfoPanel"
        Me.InfoPanel.Size = New System.Drawing.Size(989, 682)
        Me.InfoPanel.TabIndex = 41
        '
        'btnGo
        '
        Me.btnGo.BackColor = System.Drawing.Color.Transparent
        Me.btnGo.BackgroundImage = My.Resources.Resources.btnContinue
        Me.btnGo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnGo.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnGo.Location = New System.Drawing.Point(732, 619)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(229, 51)
        Me.btnGo.TabIndex = 17
        Me.btnGo.TabStop = False
        '
        'Input2
        '
        Me.Input2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Input2.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Input2.Location = New System.Drawing.Point(229, 281)
        Me.Input2.Name = "Input2"
        Me.Input2.Size = New System.Drawing.Size(507, 56)
        Me.Input2.TabIndex = 1
        Me.Input2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CtlCheckBoxProbs1
        '
        Me.CtlCheckBoxProbs1.Addition = False
        Me.CtlCheckBoxProbs1.BackColor = System.Drawing.Color.Transparent
        Me.CtlCheckBoxProbs1.Location = New System.Drawing.Point(280, 450)
        Me.CtlCheckBoxProbs1.Multiplication = False
        Me.CtlCheckBoxProbs1.Name = "CtlCheckBoxProbs1"
        Me.CtlCheckBoxProbs1.Size = New System.Drawing.Size(421, 148)
        Me.CtlCheckBoxProbs1.Subtraction = False
        Me.CtlCheckBoxProbs1.TabIndex = 14
        '
        'Input
        '
        Me.Input.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Input.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Input.Location = New System.Drawing.Point(229, 131)
        Me.Input.Name = "Input"
        Me.Input.Size = New System.Drawing.Size(507, 56)
        Me.Input.TabIndex = 0
        Me.Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CtlStatusBar
        '
        Me.CtlStatusBar.BackColor = System.Drawing.Color.Transparent
        Me.CtlStatusBar.BackgroundImage = CType(resources.GetObject("CtlStatusBar.BackgroundImage"), System.Drawing.Image)
        Me.CtlStatusBar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CtlStatusBar.Location = New System.Drawing.Point(13, 616)
        Me.CtlStatusBar.Name = "CtlStatusBar"
        Me.CtlStatusBar.Progression = 0
        Me.CtlStatusBar.Size = New System.Drawing.Size(360, 54)
        Me.CtlStatusBar.TabIndex = 38
        '
        'ElsaCount
        '
        Me.ElsaCount.BackColor = System.Drawing.Color.Transparent
        Me.ElsaCount.Location = New System.Drawing.Point(62, 58)
        Me.ElsaCount.Name = "ElsaCount"
        Me.ElsaCount.Size = New System.Drawing.Size(247, 43)
        Me.ElsaCount.TabIndex = 37
        '
        'MyCount
        '
        Me.MyCount.BackColor = System.Drawing.Color.Transparent
        Me.MyCount.Location = New System.Drawing.Point(666, 58)
        Me.MyCount.Name = "MyCount"
        Me.MyCount.Size = New System.Drawing.Size(247, 43)
        Me.MyCount.TabIndex = 36
        '
        'SliderMessage
        '
        Me.SliderMessage.BackColor = System.Drawing.Color.Transparent
        Me.SliderMessage.Location = New System.Drawing.Point(408, 546)
        Me.SliderMessage.Name = "SliderMessage"
        Me.SliderMessage.Size = New System.Drawing.Size(569, 109)
        Me.SliderMessage.TabIndex = 2
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.BackgroundImage = My.Resources.Resources.btnBack
        Me.btnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnBack.Location = New System.Drawing.Point(-30, 2)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(189, 50)
        Me.btnBack.TabIndex = 42
        Me.btnBack.TabStop = False
        '
        'frmArcadeVersus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(989, 682)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.InfoPanel)
        Me.Controls.Add(Me.ClockAnim)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.vs)
        Me.Controls.Add(Me.CtlStatusBar)
        Me.Controls.Add(Me.ElsaCount)
        Me.Controls.Add(Me.MyCount)
        Me.Controls.Add(Me.PanelProblem2)
        Me.Controls.Add(Me.Hair)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.PanelProblem)
        Me.Controls.Add(Me.SliderMessage)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1005, 720)
        Me.MinimumSize = New System.Drawing.Size(1005, 720)
        Me.Name = "frmArcadeVersus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LorlaLor - Math Adventures"
        CType(Me.btnDone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelProblem.ResumeLayout(False)
        Me.PanelProblem.PerformLayout()
        CType(Me.Hair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelProblem2.ResumeLayout(False)
        Me.PanelProblem2.PerformLayout()
        CType(Me.ClockAnim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InfoPanel.ResumeLayout(False)
        Me.InfoPanel.PerformLayout()
        CType(Me.btnGo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SliderMessage As LorlaLor.ctlSlideMessage
    Friend WithEvents PanelProblem As System.Windows.Forms.Panel
    Friend WithEvents txtAnswer As System.Windows.Forms.TextBox
    Friend WithEvents lblProblemType As System.Windows.Forms.Label
    Friend WithEvents Value2 As System.Windows.Forms.Label
    Friend WithEvents Value1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Value3 As System.Windows.Forms.Label
    Friend WithEvents NextTimer As System.Windows.Forms.Timer
    Friend WithEvents btnDone As System.Windows.Forms.PictureBox
    Friend WithEvents SecondHand As System.Windows.Forms.Timer
    Friend WithEvents Hair As System.Windows.Forms.PictureBox
    Friend WithEvents PanelProblem2 As System.Windows.Forms.Panel
    Friend WithEvents Value3a As System.Windows.Forms.Label
    Friend WithEvents txtAnswer2 As System.Windows.Forms.TextBox
    Friend WithEvents lblProblemType2 As System.Windows.Forms.Label
    Friend WithEvents Value2a As System.Windows.Forms.Label
    Friend WithEvents Value1a As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents HairWave As System.Windows.Forms.Timer
    Friend WithEvents ClockAnim As System.Windows.Forms.PictureBox
    Friend WithEvents MyCount As LorlaLor.ctlCounter
    Friend WithEvents ElsaCount As LorlaLor.ctlCounter
    Friend WithEvents ElsaThink As System.Windows.Forms.Timer
    Friend WithEvents CtlStatusBar As LorlaLor.ctlStatusBar
    Friend WithEvents vs As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents StepTimer As System.Windows.Forms.Timer
    Friend WithEvents InfoPanel As System.Windows.Forms.Panel
    Friend WithEvents btnGo As System.Windows.Forms.PictureBox
    Friend WithEvents Input2 As System.Windows.Forms.TextBox
    Friend WithEvents CtlCheckBoxProbs1 As LorlaLor.ctlCheckBoxProbs
    Friend WithEvents Input As System.Windows.Forms.TextBox
    Friend WithEvents btnBack As System.Windows.Forms.PictureBox
End Class
