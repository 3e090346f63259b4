<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fclsQuickNote
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fclsQuickNote))
        Me.rtbQuickNote = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'rtbQuickNote
        '
        Me.rtbQuickNote.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.rtbQuickNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbQuickNote.DetectUrls = False
        Me.rtbQuickNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbQuickNote.Location = New System.Drawing.Point(0, 0)
        Me.rtbQuickNote.Name = "rtbQuickNote"
        Me.rtbQuickNote.ReadOnly = True
        Me.rtbQuickNote.Size = New System.Drawing.Size(431, 315)
        Me.rtbQuickNote.TabIndex = 0
        Me.rtbQuickNote.Text = ""
        Me.rtbQuickNote.WordWrap = False
        '
        'fclsQuickNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(431, 315)
        Me.Controls.Add(Me.rtbQuickNote)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fclsQuickNote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Просмотр файла"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtbQuickNote As System.Windows.Forms.RichTextBox

End Class
