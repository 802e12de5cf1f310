Partial Class Form1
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
    Friend WithEvents BufferSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonStartReading As System.Windows.Forms.Button
    Friend WithEvents TextOutput As System.Windows.Forms.TextBox
    Friend WithEvents OutputWindow As System.Windows.Forms.ListBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.BufferSize = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonStartReading = New System.Windows.Forms.Button
        Me.OutputWindow = New System.Windows.Forms.ListBox
        Me.TextOutput = New System.Windows.Forms.TextBox
        CType(Me.BufferSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BufferSize
        '
        Me.BufferSize.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.BufferSize.Location = New System.Drawing.Point(136, 10)
        Me.BufferSize.Name = "BufferSize"
        Me.BufferSize.Size = New System.Drawing.Size(56, 20)
        Me.BufferSize.TabIndex = 0
        Me.BufferSize.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Set the size of the buffer"
        '
        'ButtonStartReading
        '
        Me.ButtonStartReading.Location = New System.Drawing.Point(208, 8)
        Me.ButtonStartReading.Name = "ButtonStartReading"
        Me.ButtonStartReading.Size = New System.Drawing.Size(112, 24)
        Me.ButtonStartReading.TabIndex = 2
        Me.ButtonStartReading.Text = "Start Reading..."
        '
        'OutputWindow
        '
        Me.OutputWindow.Location = New System.Drawing.Point(16, 48)
        Me.OutputWindow.Name = "OutputWindow"
        Me.OutputWindow.Size = New System.Drawing.Size(256, 186)
        Me.OutputWindow.TabIndex = 3
        '
        'TextOutput
        '
        Me.TextOutput.Location = New System.Drawing.Point(288, 48)
        Me.TextOutput.Multiline = True
        Me.TextOutput.Name = "TextOutput"
        Me.TextOutput.ReadOnly = True
        Me.TextOutput.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextOutput.Size = New System.Drawing.Size(232, 184)
        Me.TextOutput.TabIndex = 4
        Me.TextOutput.Text = ""
        Me.TextOutput.WordWrap = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(530, 247)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextOutput, Me.OutputWindow, Me.ButtonStartReading, Me.Label1, Me.BufferSize})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Incremental Reading..."
        CType(Me.BufferSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
