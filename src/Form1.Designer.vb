Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents rtb2 As System.Windows.Forms.RichTextBox
    Friend WithEvents b_reset As System.Windows.Forms.Button
    Friend WithEvents rtb1 As System.Windows.Forms.RichTextBox
    Friend WithEvents l_wc As System.Windows.Forms.Label
    Friend WithEvents b_count As System.Windows.Forms.Button
    Friend WithEvents b_paste As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rtb1 = New System.Windows.Forms.RichTextBox
        Me.rtb2 = New System.Windows.Forms.RichTextBox
        Me.b_count = New System.Windows.Forms.Button
        Me.b_reset = New System.Windows.Forms.Button
        Me.l_wc = New System.Windows.Forms.Label
        Me.b_paste = New System.Windows.Forms.Button
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'rtb1
        '
        Me.rtb1.AllowDrop = True
        Me.rtb1.HideSelection = False
        Me.rtb1.Location = New System.Drawing.Point(9, 11)
        Me.rtb1.Name = "rtb1"
        Me.rtb1.Size = New System.Drawing.Size(708, 272)
        Me.rtb1.TabIndex = 0
        Me.rtb1.Text = "Content to be counted - copy from your document and the click on the paste button " & _
            "below" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Words enclosed by ( and ) ie references are not counte" & _
            "d" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Hypenated-words are counted as one word" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Words that have not been counted are displayed i" & _
            "n the lower box" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "This utility is best suited to those that are wish to minimse their word co" & _
            "unt" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "(This block of text is 57 words.)"
        '
        'rtb2
        '
        Me.rtb2.Location = New System.Drawing.Point(9, 333)
        Me.rtb2.Name = "rtb2"
        Me.rtb2.ReadOnly = True
        Me.rtb2.Size = New System.Drawing.Size(711, 139)
        Me.rtb2.TabIndex = 1
        Me.rtb2.Text = "Words ignored eg references"
        '
        'b_count
        '
        Me.b_count.BackColor = System.Drawing.Color.LawnGreen
        Me.b_count.Location = New System.Drawing.Point(111, 297)
        Me.b_count.Name = "b_count"
        Me.b_count.Size = New System.Drawing.Size(85, 25)
        Me.b_count.TabIndex = 2
        Me.b_count.Text = "Count Words"
        '
        'b_reset
        '
        Me.b_reset.BackColor = System.Drawing.Color.LawnGreen
        Me.b_reset.Location = New System.Drawing.Point(208, 297)
        Me.b_reset.Name = "b_reset"
        Me.b_reset.Size = New System.Drawing.Size(85, 25)
        Me.b_reset.TabIndex = 3
        Me.b_reset.Text = "Reset"
        '
        'l_wc
        '
        Me.l_wc.Location = New System.Drawing.Point(305, 299)
        Me.l_wc.Name = "l_wc"
        Me.l_wc.TabIndex = 4
        Me.l_wc.Text = "Word count = 0"
        Me.l_wc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_paste
        '
        Me.b_paste.BackColor = System.Drawing.Color.LawnGreen
        Me.b_paste.Location = New System.Drawing.Point(15, 297)
        Me.b_paste.Name = "b_paste"
        Me.b_paste.Size = New System.Drawing.Size(85, 25)
        Me.b_paste.TabIndex = 5
        Me.b_paste.Text = "Paste"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(422, 301)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(290, 19)
        Me.LinkLabel1.TabIndex = 6
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.sampleutilities.example"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(729, 484)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.b_paste)
        Me.Controls.Add(Me.l_wc)
        Me.Controls.Add(Me.b_reset)
        Me.Controls.Add(Me.b_count)
        Me.Controls.Add(Me.rtb2)
        Me.Controls.Add(Me.rtb1)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Word Count - A free mini-utility provided by Sample Utilities"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
