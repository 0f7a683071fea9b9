<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TBInput = New System.Windows.Forms.TextBox()
        Me.DGridViewFreq = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BClear = New System.Windows.Forms.Button()
        Me.BAnalysisStart = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CBKey = New System.Windows.Forms.ComboBox()
        Me.BTransStart = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TBOutput = New System.Windows.Forms.TextBox()
        Me.CCharCountNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCharStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DGridViewFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TBInput)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(268, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "入力欄(32767文字以内の暗号文を入力)"
        '
        'TBInput
        '
        Me.TBInput.Location = New System.Drawing.Point(6, 18)
        Me.TBInput.Multiline = True
        Me.TBInput.Name = "TBInput"
        Me.TBInput.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TBInput.Size = New System.Drawing.Size(256, 76)
        Me.TBInput.TabIndex = 0
        '
        'DGridViewFreq
        '
        Me.DGridViewFreq.AllowUserToAddRows = False
        Me.DGridViewFreq.AllowUserToDeleteRows = False
        Me.DGridViewFreq.AllowUserToResizeColumns = False
        Me.DGridViewFreq.AllowUserToResizeRows = False
        Me.DGridViewFreq.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGridViewFreq.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGridViewFreq.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CCharStr, Me.CCharCountNum})
        Me.DGridViewFreq.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGridViewFreq.Location = New System.Drawing.Point(3, 15)
        Me.DGridViewFreq.Name = "DGridViewFreq"
        Me.DGridViewFreq.RowTemplate.Height = 21
        Me.DGridViewFreq.Size = New System.Drawing.Size(262, 566)
        Me.DGridViewFreq.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DGridViewFreq)
        Me.GroupBox2.Location = New System.Drawing.Point(286, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(268, 584)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "頻度解析結果"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BClear)
        Me.GroupBox3.Controls.Add(Me.BAnalysisStart)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 118)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(268, 47)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "頻度解析操作"
        '
        'BClear
        '
        Me.BClear.Location = New System.Drawing.Point(112, 18)
        Me.BClear.Name = "BClear"
        Me.BClear.Size = New System.Drawing.Size(100, 23)
        Me.BClear.TabIndex = 1
        Me.BClear.Text = "クリア"
        Me.BClear.UseVisualStyleBackColor = True
        '
        'BAnalysisStart
        '
        Me.BAnalysisStart.Location = New System.Drawing.Point(6, 18)
        Me.BAnalysisStart.Name = "BAnalysisStart"
        Me.BAnalysisStart.Size = New System.Drawing.Size(100, 23)
        Me.BAnalysisStart.TabIndex = 0
        Me.BAnalysisStart.Text = "解析"
        Me.BAnalysisStart.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "鍵(0～25)"
        '
        'CBKey
        '
        Me.CBKey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBKey.FormattingEnabled = True
        Me.CBKey.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25"})
        Me.CBKey.Location = New System.Drawing.Point(67, 20)
        Me.CBKey.Name = "CBKey"
        Me.CBKey.Size = New System.Drawing.Size(40, 20)
        Me.CBKey.TabIndex = 5
        '
        'BTransStart
        '
        Me.BTransStart.Location = New System.Drawing.Point(113, 18)
        Me.BTransStart.Name = "BTransStart"
        Me.BTransStart.Size = New System.Drawing.Size(100, 23)
        Me.BTransStart.TabIndex = 4
        Me.BTransStart.Text = "↓変換"
        Me.BTransStart.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BTransStart)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.CBKey)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 171)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(268, 47)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "復号化操作"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TBOutput)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 224)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(268, 372)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "解読文出力欄"
        '
        'TBOutput
        '
        Me.TBOutput.Location = New System.Drawing.Point(6, 18)
        Me.TBOutput.Multiline = True
        Me.TBOutput.Name = "TBOutput"
        Me.TBOutput.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TBOutput.Size = New System.Drawing.Size(256, 348)
        Me.TBOutput.TabIndex = 0
        '
        'CCharCountNum
        '
        Me.CCharCountNum.HeaderText = "出現数"
        Me.CCharCountNum.Name = "CCharCountNum"
        '
        'CCharStr
        '
        Me.CCharStr.HeaderText = "文字"
        Me.CCharStr.Name = "CCharStr"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(566, 608)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Form1"
        Me.Text = "Caesar暗号解読器(頻度解析・復号化)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DGridViewFreq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TBInput As TextBox
    Friend WithEvents DGridViewFreq As DataGridView
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents BClear As Button
    Friend WithEvents BAnalysisStart As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents CBKey As ComboBox
    Friend WithEvents BTransStart As Button
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents TBOutput As TextBox
    Friend WithEvents CCharStr As DataGridViewTextBoxColumn
    Friend WithEvents CCharCountNum As DataGridViewTextBoxColumn
End Class
