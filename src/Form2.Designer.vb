<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Question = New System.Windows.Forms.Label()
        Me.Honolulu = New System.Windows.Forms.Button()
        Me.Oafuisland = New System.Windows.Forms.Button()
        Me.Hawaiiisland = New System.Windows.Forms.Button()
        Me.Mauiisland = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Question
        '
        Me.Question.Font = New System.Drawing.Font("MS UI Gothic", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question.Location = New System.Drawing.Point(12, 62)
        Me.Question.Name = "Question"
        Me.Question.Size = New System.Drawing.Size(560, 91)
        Me.Question.TabIndex = 0
        Me.Question.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Honolulu
        '
        Me.Honolulu.Location = New System.Drawing.Point(2, 156)
        Me.Honolulu.Name = "Honolulu"
        Me.Honolulu.Size = New System.Drawing.Size(141, 51)
        Me.Honolulu.TabIndex = 1
        Me.Honolulu.Text = "Honolulu"
        Me.Honolulu.UseVisualStyleBackColor = True
        '
        'Oafuisland
        '
        Me.Oafuisland.Location = New System.Drawing.Point(149, 156)
        Me.Oafuisland.Name = "Oafuisland"
        Me.Oafuisland.Size = New System.Drawing.Size(141, 51)
        Me.Oafuisland.TabIndex = 2
        Me.Oafuisland.Text = "Oahu island"
        Me.Oafuisland.UseVisualStyleBackColor = True
        '
        'Hawaiiisland
        '
        Me.Hawaiiisland.Location = New System.Drawing.Point(296, 156)
        Me.Hawaiiisland.Name = "Hawaiiisland"
        Me.Hawaiiisland.Size = New System.Drawing.Size(141, 51)
        Me.Hawaiiisland.TabIndex = 3
        Me.Hawaiiisland.Text = "Hawaii island"
        Me.Hawaiiisland.UseVisualStyleBackColor = True
        '
        'Mauiisland
        '
        Me.Mauiisland.Location = New System.Drawing.Point(443, 156)
        Me.Mauiisland.Name = "Mauiisland"
        Me.Mauiisland.Size = New System.Drawing.Size(141, 51)
        Me.Mauiisland.TabIndex = 4
        Me.Mauiisland.Text = "Maui island"
        Me.Mauiisland.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(413, 27)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "★Put The phrase in the right place"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(296, 224)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(141, 51)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(443, 224)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(141, 51)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Return"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 286)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(590, 23)
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 18)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(74, 18)
        Me.ToolStripStatusLabel2.Text = "2016/05/16"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 309)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Mauiisland)
        Me.Controls.Add(Me.Hawaiiisland)
        Me.Controls.Add(Me.Oafuisland)
        Me.Controls.Add(Me.Honolulu)
        Me.Controls.Add(Me.Question)
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.Text = "Choice"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Question As System.Windows.Forms.Label
    Friend WithEvents Honolulu As System.Windows.Forms.Button
    Friend WithEvents Oafuisland As System.Windows.Forms.Button
    Friend WithEvents Hawaiiisland As System.Windows.Forms.Button
    Friend WithEvents Mauiisland As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
End Class
