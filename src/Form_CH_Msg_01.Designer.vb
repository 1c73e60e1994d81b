<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_CH_Msg_01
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Yes_Btn = New System.Windows.Forms.Button()
        Me.No_Btn = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(336, 120)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Yes_Btn
        '
        Me.Yes_Btn.Location = New System.Drawing.Point(92, 144)
        Me.Yes_Btn.Name = "Yes_Btn"
        Me.Yes_Btn.Size = New System.Drawing.Size(80, 28)
        Me.Yes_Btn.TabIndex = 1
        Me.Yes_Btn.Text = "Yes"
        '
        'No_Btn
        '
        Me.No_Btn.Location = New System.Drawing.Point(188, 144)
        Me.No_Btn.Name = "No_Btn"
        Me.No_Btn.Size = New System.Drawing.Size(80, 28)
        Me.No_Btn.TabIndex = 2
        Me.No_Btn.Text = "No"
        '
        'Form_CH_Msg_01
        '
        Me.ClientSize = New System.Drawing.Size(360, 184)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Yes_Btn)
        Me.Controls.Add(Me.No_Btn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_CH_Msg_01"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Confirm"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Yes_Btn As System.Windows.Forms.Button
    Friend WithEvents No_Btn As System.Windows.Forms.Button
End Class
