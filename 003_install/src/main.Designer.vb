<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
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
        Me.sqm = New System.Windows.Forms.CheckBox()
        Me.sqf = New System.Windows.Forms.CheckBox()
        Me.sqs = New System.Windows.Forms.CheckBox()
        Me.ext = New System.Windows.Forms.CheckBox()
        Me.cpp = New System.Windows.Forms.CheckBox()
        Me.hpp = New System.Windows.Forms.CheckBox()
        Me.h = New System.Windows.Forms.CheckBox()
        Me.cfg = New System.Windows.Forms.CheckBox()
        Me.xml = New System.Windows.Forms.CheckBox()
        Me.rpt = New System.Windows.Forms.CheckBox()
        Me.bio2s = New System.Windows.Forms.CheckBox()
        Me.btn_assoc_all = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'sqm
        '
        Me.sqm.AutoSize = True
        Me.sqm.Location = New System.Drawing.Point(12, 12)
        Me.sqm.Name = "sqm"
        Me.sqm.Size = New System.Drawing.Size(64, 17)
        Me.sqm.TabIndex = 0
        Me.sqm.Text = ".sqm"
        Me.sqm.UseVisualStyleBackColor = True
        '
        'sqf
        '
        Me.sqf.AutoSize = True
        Me.sqf.Location = New System.Drawing.Point(82, 12)
        Me.sqf.Name = "sqf"
        Me.sqf.Size = New System.Drawing.Size(64, 17)
        Me.sqf.TabIndex = 1
        Me.sqf.Text = ".sqf"
        Me.sqf.UseVisualStyleBackColor = True
        '
        'sqs
        '
        Me.sqs.AutoSize = True
        Me.sqs.Location = New System.Drawing.Point(152, 12)
        Me.sqs.Name = "sqs"
        Me.sqs.Size = New System.Drawing.Size(64, 17)
        Me.sqs.TabIndex = 2
        Me.sqs.Text = ".sqs"
        Me.sqs.UseVisualStyleBackColor = True
        '
        'ext
        '
        Me.ext.AutoSize = True
        Me.ext.Location = New System.Drawing.Point(222, 12)
        Me.ext.Name = "ext"
        Me.ext.Size = New System.Drawing.Size(64, 17)
        Me.ext.TabIndex = 3
        Me.ext.Text = ".ext"
        Me.ext.UseVisualStyleBackColor = True
        '
        'cpp
        '
        Me.cpp.AutoSize = True
        Me.cpp.Location = New System.Drawing.Point(12, 35)
        Me.cpp.Name = "cpp"
        Me.cpp.Size = New System.Drawing.Size(64, 17)
        Me.cpp.TabIndex = 4
        Me.cpp.Text = ".cpp"
        Me.cpp.UseVisualStyleBackColor = True
        '
        'hpp
        '
        Me.hpp.AutoSize = True
        Me.hpp.Location = New System.Drawing.Point(82, 35)
        Me.hpp.Name = "hpp"
        Me.hpp.Size = New System.Drawing.Size(64, 17)
        Me.hpp.TabIndex = 5
        Me.hpp.Text = ".hpp"
        Me.hpp.UseVisualStyleBackColor = True
        '
        'h
        '
        Me.h.AutoSize = True
        Me.h.Location = New System.Drawing.Point(152, 35)
        Me.h.Name = "h"
        Me.h.Size = New System.Drawing.Size(64, 17)
        Me.h.TabIndex = 6
        Me.h.Text = ".h"
        Me.h.UseVisualStyleBackColor = True
        '
        'cfg
        '
        Me.cfg.AutoSize = True
        Me.cfg.Location = New System.Drawing.Point(222, 35)
        Me.cfg.Name = "cfg"
        Me.cfg.Size = New System.Drawing.Size(64, 17)
        Me.cfg.TabIndex = 7
        Me.cfg.Text = ".cfg"
        Me.cfg.UseVisualStyleBackColor = True
        '
        'xml
        '
        Me.xml.AutoSize = True
        Me.xml.Location = New System.Drawing.Point(12, 58)
        Me.xml.Name = "xml"
        Me.xml.Size = New System.Drawing.Size(64, 17)
        Me.xml.TabIndex = 8
        Me.xml.Text = ".xml"
        Me.xml.UseVisualStyleBackColor = True
        '
        'rpt
        '
        Me.rpt.AutoSize = True
        Me.rpt.Location = New System.Drawing.Point(82, 58)
        Me.rpt.Name = "rpt"
        Me.rpt.Size = New System.Drawing.Size(64, 17)
        Me.rpt.TabIndex = 9
        Me.rpt.Text = ".rpt"
        Me.rpt.UseVisualStyleBackColor = True
        '
        'bio2s
        '
        Me.bio2s.AutoSize = True
        Me.bio2s.Location = New System.Drawing.Point(152, 58)
        Me.bio2s.Name = "bio2s"
        Me.bio2s.Size = New System.Drawing.Size(64, 17)
        Me.bio2s.TabIndex = 10
        Me.bio2s.Text = ".bio2s"
        Me.bio2s.UseVisualStyleBackColor = True
        '
        'btn_assoc_all
        '
        Me.btn_assoc_all.Location = New System.Drawing.Point(12, 81)
        Me.btn_assoc_all.Name = "btn_assoc_all"
        Me.btn_assoc_all.Size = New System.Drawing.Size(100, 23)
        Me.btn_assoc_all.TabIndex = 11
        Me.btn_assoc_all.Text = "Select All"
        Me.btn_assoc_all.UseVisualStyleBackColor = True
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 116)
        Me.Controls.Add(Me.sqm)
        Me.Controls.Add(Me.sqf)
        Me.Controls.Add(Me.sqs)
        Me.Controls.Add(Me.ext)
        Me.Controls.Add(Me.cpp)
        Me.Controls.Add(Me.hpp)
        Me.Controls.Add(Me.h)
        Me.Controls.Add(Me.cfg)
        Me.Controls.Add(Me.xml)
        Me.Controls.Add(Me.rpt)
        Me.Controls.Add(Me.bio2s)
        Me.Controls.Add(Me.btn_assoc_all)
        Me.Name = "main"
        Me.Text = "Poseidon Tools: file associations"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents sqm As System.Windows.Forms.CheckBox
    Friend WithEvents sqf As System.Windows.Forms.CheckBox
    Friend WithEvents sqs As System.Windows.Forms.CheckBox
    Friend WithEvents ext As System.Windows.Forms.CheckBox
    Friend WithEvents cpp As System.Windows.Forms.CheckBox
    Friend WithEvents hpp As System.Windows.Forms.CheckBox
    Friend WithEvents h As System.Windows.Forms.CheckBox
    Friend WithEvents cfg As System.Windows.Forms.CheckBox
    Friend WithEvents xml As System.Windows.Forms.CheckBox
    Friend WithEvents rpt As System.Windows.Forms.CheckBox
    Friend WithEvents bio2s As System.Windows.Forms.CheckBox
    Friend WithEvents btn_assoc_all As System.Windows.Forms.Button

End Class
