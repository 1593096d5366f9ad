<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArcadeTimedChallenge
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArcadeTimedChallenge))
        Me.NextTimer = New System.Windows.Forms.Timer(Me.components)
        Me.btnDone = New System.Windows.Forms.PictureBox()
        Me.PanelProblem = New System.Windows.Forms.Panel()
        Me.txtAnswer = New System.Windows.Forms.TextBox()
        Me.lblProblemType = New System.Windows.Forms.Label()
        Me.Value2 = New System.Windows.Forms.Label()
        Me.Value1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.InfoPanel = New System.Windows.Forms.Panel()
        Me.btnGo = New System.Windows.Forms.PictureBox()
        Me.Input2 = New System.Windows.Forms.TextBox()
        Me.Input = New System.Windows.Forms.TextBox()
        Me.btnBack = New System.Windows.Forms.PictureBox()
        Me.CtlCheckBoxProbs1 = New LorlaLor.ctlCheckBoxProbs()
        Me.CtlTime1 = New LorlaLor.ctlTime()
        Me.SliderMessage = New LorlaLor.ctlSlideMessage()
        CType(Me.btnDone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelProblem.SuspendLayout()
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
        Me.btnDone.Location = New System.Drawing.Point(385, 504)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(189, 50)
        Me.btnDone.TabIndex = 27
        Me.btnDone.TabStop = False
        '
        'PanelProblem
        '
        Me.PanelProblem.BackColor = System.Drawing.Color.Transparent
        Me.PanelProblem.BackgroundImage = CType(resources.GetObject("PanelProblem.BackgroundImage"), System.Drawing.Image)
        Me.PanelProblem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelProblem.Controls.Add(Me.txtAnswer)
        Me.PanelProblem.Controls.Add(Me.lblProblemType)
        Me.PanelProblem.Controls.Add(Me.Value2)
        Me.PanelProblem.Controls.Add(Me.Value1)
        Me.PanelProblem.Controls.Add(Me.Label1)
        Me.PanelProblem.Location = New System.Drawing.Point(297, 182)
        Me.PanelProblem.Name = "PanelProblem"
        Me.PanelProblem.Size = New System.Drawing.Size(377, 314)
        Me.PanelProblem.TabIndex = 26
        Me.PanelProblem.Visible = False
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
        Me.InfoPanel.TabIndex = 28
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
        Me.Input2.Location = New System.Drawing.Point(224, 280)
        Me.Input2.Name = "Input2"
        Me.Input2.Size = New System.Drawing.Size(507, 56)
        Me.Input2.TabIndex = 1
        Me.Input2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Input
        '
        Me.Input.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Input.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Input.Location = New System.Drawing.Point(224, 133)
        Me.Input.Name = "Input"
        Me.Input.Size = New System.Drawing.Size(507, 56)
        Me.Input.TabIndex = 0
        Me.Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.BackgroundImage = My.Resources.Resources.btnBack
        Me.btnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnBack.Location = New System.Drawing.Point(-30, 2)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(189, 50)
        Me.btnBack.TabIndex = 43
        Me.btnBack.TabStop = False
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
        'CtlTime1
        '
        Me.CtlTime1.BackColor = System.Drawing.Color.Transparent
        Me.CtlTime1.Location = New System.Drawing.Point(12, 630)
        Me.CtlTime1.Name = "CtlTime1"
        Me.CtlTime1.Size = New System.Drawing.Size(172, 43)
        Me.CtlTime1.TabIndex = 30
        Me.CtlTime1.Visible = False
        '
        'SliderMessage
        '
        Me.SliderMessage.BackColor = System.Drawing.Color.Transparent
        Me.SliderMessage.Location = New System.Drawing.Point(366, 27)
        Me.SliderMessage.Name = "SliderMessage"
        Me.SliderMessage.Size = New System.Drawing.Size(611, 109)
        Me.SliderMessage.TabIndex = 2
        '
        'frmArcadeTimedChallenge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(989, 682)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.InfoPanel)
        Me.Controls.Add(Me.CtlTime1)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.PanelProblem)
        Me.Controls.Add(Me.SliderMessage)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1005, 720)
        Me.MinimumSize = New System.Drawing.Size(1005, 720)
        Me.Name = "frmArcadeTimedChallenge"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LorlaLor - Math Adventures"
        CType(Me.btnDone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelProblem.ResumeLayout(False)
        Me.PanelProblem.PerformLayout()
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
    Friend WithEvents NextTimer As System.Windows.Forms.Timer
    Friend WithEvents btnDone As System.Windows.Forms.PictureBox
    Friend WithEvents InfoPanel As System.Windows.Forms.Panel
    Friend WithEvents Input As System.Windows.Forms.TextBox
    Friend WithEvents CtlCheckBoxProbs1 As LorlaLor.ctlCheckBoxProbs
    Friend WithEvents Input2 As System.Windows.Forms.TextBox
    Friend WithEvents btnGo As System.Windows.Forms.PictureBox
    Friend WithEvents CtlTime1 As LorlaLor.ctlTime
    Friend WithEvents btnBack As System.Windows.Forms.PictureBox
End Class
