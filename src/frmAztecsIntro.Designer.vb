<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAztecsIntro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAztecsIntro))
        Me.StepTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Input = New System.Windows.Forms.TextBox()
        Me.FadeIn = New System.Windows.Forms.Timer(Me.components)
        Me.ShrinkClue = New System.Windows.Forms.Timer(Me.components)
        Me.FlapTheJaw = New System.Windows.Forms.Timer(Me.components)
        Me.MoveGoldPiece = New System.Windows.Forms.Timer(Me.components)
        Me.SliderMessage = New LorlaLor.ctlSlideMessage()
        Me.Mouth = New System.Windows.Forms.PictureBox()
        Me.Elsa = New System.Windows.Forms.PictureBox()
        Me.PanelProblem = New System.Windows.Forms.Panel()
        Me.txtAnswer = New System.Windows.Forms.TextBox()
        Me.lblProblemType = New System.Windows.Forms.Label()
        Me.Value2 = New System.Windows.Forms.Label()
        Me.Value1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnContinue = New System.Windows.Forms.PictureBox()
        Me.BigInputMessage = New System.Windows.Forms.PictureBox()
        Me.ChapterMessage = New System.Windows.Forms.PictureBox()
        Me.Clue = New System.Windows.Forms.PictureBox()
        CType(Me.Mouth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Elsa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelProblem.SuspendLayout()
        CType(Me.btnContinue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BigInputMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChapterMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Clue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Input
        '
        Me.Input.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Input.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Input.Location = New System.Drawing.Point(237, 312)
        Me.Input.Name = "Input"
        Me.Input.Size = New System.Drawing.Size(507, 56)
        Me.Input.TabIndex = 12
        Me.Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FadeIn
        '
        Me.FadeIn.Interval = 125
        '
        'ShrinkClue
        '
        Me.ShrinkClue.Interval = 10
        '
        'FlapTheJaw
        '
        Me.FlapTheJaw.Interval = 1000
        '
        'MoveGoldPiece
        '
        Me.MoveGoldPiece.Interval = 10
        '
        'SliderMessage
        '
        Me.SliderMessage.BackColor = System.Drawing.Color.Transparent
        Me.SliderMessage.Location = New System.Drawing.Point(250, 477)
        Me.SliderMessage.Name = "SliderMessage"
        Me.SliderMessage.Size = New System.Drawing.Size(727, 181)
        Me.SliderMessage.TabIndex = 31
        Me.SliderMessage.Visible = False
        '
        'Mouth
        '
        Me.Mouth.BackgroundImage = My.Resources.Resources.HeadFlapper
        Me.Mouth.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Mouth.Location = New System.Drawing.Point(67, 425)
        Me.Mouth.Name = "Mouth"
        Me.Mouth.Size = New System.Drawing.Size(51, 29)
        Me.Mouth.TabIndex = 27
        Me.Mouth.TabStop = False
        Me.Mouth.Visible = False
        '
        'Elsa
        '
        Me.Elsa.BackColor = System.Drawing.Color.Transparent
        Me.Elsa.BackgroundImage = My.Resources.Resources.Elsa
        Me.Elsa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Elsa.Location = New System.Drawing.Point(-104, 315)
        Me.Elsa.Name = "Elsa"
        Me.Elsa.Size = New System.Drawing.Size(348, 375)
        Me.Elsa.TabIndex = 30
        Me.Elsa.TabStop = False
        Me.Elsa.Visible = False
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
        Me.PanelProblem.Location = New System.Drawing.Point(310, 99)
        Me.PanelProblem.Name = "PanelProblem"
        Me.PanelProblem.Size = New System.Drawing.Size(377, 314)
        Me.PanelProblem.TabIndex = 25
        Me.PanelProblem.Visible = False
        '
        'txtAnswer
        '
        Me.txtAnswer.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtAnswer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAnswer.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnswer.Location = New System.Drawing.Point(90, 202)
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
        Me.lblProblemType.Location = New System.Drawing.Point(86, 155)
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
        Me.Value2.Location = New System.Drawing.Point(44, 70)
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
        Me.Value1.Location = New System.Drawing.Point(44, 122)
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
        Me.Label1.Location = New System.Drawing.Point(64, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(238, 58)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "____________________"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnContinue
        '
        Me.btnContinue.BackColor = System.Drawing.Color.Transparent
        Me.btnContinue.BackgroundImage = My.Resources.Resources.btnContinue
        Me.btnContinue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnContinue.Location = New System.Drawing.Point(391, 477)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(213, 50)
        Me.btnContinue.TabIndex = 13
        Me.btnContinue.TabStop = False
        '
        'BigInputMessage
        '
        Me.BigInputMessage.BackColor = System.Drawing.Color.Transparent
        Me.BigInputMessage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BigInputMessage.Location = New System.Drawing.Point(0, -3)
        Me.BigInputMessage.Name = "BigInputMessage"
        Me.BigInputMessage.Size = New System.Drawing.Size(989, 682)
        Me.BigInputMessage.TabIndex = 29
        Me.BigInputMessage.TabStop = False
        Me.BigInputMessage.Visible = False
        '
        'ChapterMessage
        '
        Me.ChapterMessage.BackColor = System.Drawing.Color.Transparent
        Me.ChapterMessage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ChapterMessage.Location = New System.Drawing.Point(0, 129)
        Me.ChapterMessage.Name = "ChapterMessage"
        Me.ChapterMessage.Size = New System.Drawing.Size(989, 398)
        Me.ChapterMessage.TabIndex = 10
        Me.ChapterMessage.TabStop = False
        '
        'Clue
        '
        Me.Clue.BackColor = System.Drawing.Color.Transparent
        Me.Clue.BackgroundImage = CType(resources.GetObject("Clue.BackgroundImage"), System.Drawing.Image)
        Me.Clue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Clue.Location = New System.Drawing.Point(693, 292)
        Me.Clue.Name = "Clue"
        Me.Clue.Size = New System.Drawing.Size(207, 189)
        Me.Clue.TabIndex = 32
        Me.Clue.TabStop = False
        Me.Clue.Visible = False
        '
        'frmIntroduction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(989, 682)
        Me.Controls.Add(Me.Clue)
        Me.Controls.Add(Me.SliderMessage)
        Me.Controls.Add(Me.Mouth)
        Me.Controls.Add(Me.Elsa)
        Me.Controls.Add(Me.PanelProblem)
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.Input)
        Me.Controls.Add(Me.BigInputMessage)
        Me.Controls.Add(Me.ChapterMessage)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1005, 720)
        Me.MinimumSize = New System.Drawing.Size(1005, 720)
        Me.Name = "frmIntroduction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LorlaLor - Math Adventures"
        CType(Me.Mouth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Elsa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelProblem.ResumeLayout(False)
        Me.PanelProblem.PerformLayout()
        CType(Me.btnContinue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BigInputMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChapterMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Clue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ChapterMessage As System.Windows.Forms.PictureBox
    Friend WithEvents StepTimer As System.Windows.Forms.Timer
    Friend WithEvents Input As System.Windows.Forms.TextBox
    Friend WithEvents btnContinue As System.Windows.Forms.PictureBox
    Friend WithEvents PanelProblem As System.Windows.Forms.Panel
    Friend WithEvents lblProblemType As System.Windows.Forms.Label
    Friend WithEvents Value2 As System.Windows.Forms.Label
    Friend WithEvents Value1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAnswer As System.Windows.Forms.TextBox
    Friend WithEvents ShrinkClue As System.Windows.Forms.Timer
    Friend WithEvents FlapTheJaw As System.Windows.Forms.Timer
    Friend WithEvents Mouth As System.Windows.Forms.PictureBox
    Friend WithEvents MoveGoldPiece As System.Windows.Forms.Timer
    Friend WithEvents FadeIn As System.Windows.Forms.Timer
    Friend WithEvents BigInputMessage As System.Windows.Forms.PictureBox
    Friend WithEvents Elsa As System.Windows.Forms.PictureBox
    Friend WithEvents SliderMessage As LorlaLor.ctlSlideMessage
    Friend WithEvents Clue As System.Windows.Forms.PictureBox
End Class
