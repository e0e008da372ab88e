<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_debug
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dialog_debug))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.l_state = New System.Windows.Forms.Label
        Me.l_title = New System.Windows.Forms.Label
        Me.rtb_content = New System.Windows.Forms.RichTextBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(191, 274)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(4, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(137, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "&Close this dialog"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Lime
        Me.Panel2.BackgroundImage = My.Resources.Resources.dialog_header
        Me.Panel2.Controls.Add(Me.l_state)
        Me.Panel2.Controls.Add(Me.l_title)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(349, 55)
        Me.Panel2.TabIndex = 21
        '
        'l_state
        '
        Me.l_state.BackColor = System.Drawing.Color.Transparent
        Me.l_state.Image = My.Resources.Resources.taskAssigned_ca
        Me.l_state.Location = New System.Drawing.Point(271, 30)
        Me.l_state.Margin = New System.Windows.Forms.Padding(0)
        Me.l_state.Name = "l_state"
        Me.l_state.Size = New System.Drawing.Size(31, 33)
        Me.l_state.TabIndex = 23
        '
        'l_title
        '
        Me.l_title.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.l_title.BackColor = System.Drawing.Color.Transparent
        Me.l_title.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_title.Location = New System.Drawing.Point(28, 22)
        Me.l_title.Name = "l_title"
        Me.l_title.Size = New System.Drawing.Size(241, 20)
        Me.l_title.TabIndex = 5
        Me.l_title.Text = "Poseidon Tools: "
        '
        'rtb_content
        '
        Me.rtb_content.BackColor = System.Drawing.Color.White
        Me.rtb_content.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtb_content.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtb_content.Dock = System.Windows.Forms.DockStyle.Top
        Me.rtb_content.Location = New System.Drawing.Point(0, 55)
        Me.rtb_content.Margin = New System.Windows.Forms.Padding(0)
        Me.rtb_content.Name = "rtb_content"
        Me.rtb_content.ReadOnly = True
        Me.rtb_content.Size = New System.Drawing.Size(349, 213)
        Me.rtb_content.TabIndex = 22
        Me.rtb_content.Text = "<NO DATA>"
        '
        'Dialog_debug
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(349, 315)
        Me.Controls.Add(Me.rtb_content)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_debug"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Poseidon Tools"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents l_state As System.Windows.Forms.Label
    Friend WithEvents l_title As System.Windows.Forms.Label
    Friend WithEvents rtb_content As System.Windows.Forms.RichTextBox

End Class
