<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fclsCheck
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fclsCheck))
        Me.lstDoubleNum = New System.Windows.Forms.ListBox()
        Me.btnCheck = New System.Windows.Forms.Button()
        Me.btnFolder = New System.Windows.Forms.Button()
        Me.fldFolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.lblPath = New System.Windows.Forms.Label()
        Me.lblPack = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.prnPrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.tsStandart = New System.Windows.Forms.ToolStrip()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsbFormat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbHelp = New System.Windows.Forms.ToolStripDropDownButton()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblDoubleNum1 = New System.Windows.Forms.Label()
        Me.picCalcExperience = New System.Windows.Forms.PictureBox()
        Me.tsStandart.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.picCalcExperience, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstDoubleNum
        '
        Me.lstDoubleNum.FormattingEnabled = True
        Me.lstDoubleNum.Location = New System.Drawing.Point(7, 61)
        Me.lstDoubleNum.Name = "lstDoubleNum"
        Me.lstDoubleNum.Size = New System.Drawing.Size(505, 95)
        Me.lstDoubleNum.TabIndex = 8
        Me.lstDoubleNum.TabStop = False
        Me.ToolTip.SetToolTip(Me.lstDoubleNum, "Для просмотра пачки дважды кликните по ней мышью")
        '
        'btnCheck
        '
        Me.btnCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnCheck.Location = New System.Drawing.Point(282, 219)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(230, 23)
        Me.btnCheck.TabIndex = 1
        Me.btnCheck.Text = "Начать поиск"
        Me.btnCheck.UseVisualStyleBackColor = True
        '
        'btnFolder
        '
        Me.btnFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnFolder.Location = New System.Drawing.Point(7, 219)
        Me.btnFolder.Name = "btnFolder"
        Me.btnFolder.Size = New System.Drawing.Size(230, 23)
        Me.btnFolder.TabIndex = 0
        Me.btnFolder.Text = "Выбрать папку"
        Me.btnFolder.UseVisualStyleBackColor = True
        '
        'fldFolderDialog
        '
        Me.fldFolderDialog.ShowNewFolderButton = False
        '
        'txtPath
        '
        Me.txtPath.Location = New System.Drawing.Point(7, 193)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.ReadOnly = True
        Me.txtPath.Size = New System.Drawing.Size(505, 20)
        Me.txtPath.TabIndex = 2
        Me.txtPath.TabStop = False
        '
        'lblPath
        '
        Me.lblPath.AutoSize = True
        Me.lblPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblPath.Location = New System.Drawing.Point(1, 177)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(254, 13)
        Me.lblPath.TabIndex = 4
        Me.lblPath.Text = " Папка, содержащая проверяемые пачки"
        '
        'lblPack
        '
        Me.lblPack.AutoSize = True
        Me.lblPack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblPack.Location = New System.Drawing.Point(113, 1)
        Me.lblPack.Name = "lblPack"
        Me.lblPack.Size = New System.Drawing.Size(388, 28)
        Me.lblPack.TabIndex = 6
        Me.lblPack.Text = "Файлы пачек"
        Me.lblPack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(6, 162)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(506, 10)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 7
        '
        'prnPrintDocument
        '
        '
        'tsStandart
        '
        Me.tsStandart.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbPrint, Me.tsbFormat, Me.ToolStripSeparator1, Me.tsbHelp})
        Me.tsStandart.Location = New System.Drawing.Point(0, 0)
        Me.tsStandart.Name = "tsStandart"
        Me.tsStandart.Size = New System.Drawing.Size(520, 25)
        Me.tsStandart.TabIndex = 3
        Me.tsStandart.Text = "ToolStrip1"
        '
        'tsbPrint
        '
        Me.tsbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrint.Image = CType(resources.GetObject("tsbPrint.Image"), System.Drawing.Image)
        Me.tsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Size = New System.Drawing.Size(23, 22)
        Me.tsbPrint.Text = "Печать"
        '
        'tsbFormat
        '
        Me.tsbFormat.CheckOnClick = True
        Me.tsbFormat.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFormat.Image = CType(resources.GetObject("tsbFormat.Image"), System.Drawing.Image)
        Me.tsbFormat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFormat.Name = "tsbFormat"
        Me.tsbFormat.Size = New System.Drawing.Size(23, 22)
        Me.tsbFormat.Text = "Поиск в пачках формата 4.0"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbHelp
        '
        Me.tsbHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelp, Me.mnuAbout})
        Me.tsbHelp.Image = CType(resources.GetObject("tsbHelp.Image"), System.Drawing.Image)
        Me.tsbHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHelp.Name = "tsbHelp"
        Me.tsbHelp.Size = New System.Drawing.Size(29, 22)
        Me.tsbHelp.Text = "Помощь"
        '
        'mnuHelp
        '
        Me.mnuHelp.Image = CType(resources.GetObject("mnuHelp.Image"), System.Drawing.Image)
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(149, 22)
        Me.mnuHelp.Text = "Помощь"
        '
        'mnuAbout
        '
        Me.mnuAbout.Image = CType(resources.GetObject("mnuAbout.Image"), System.Drawing.Image)
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(149, 22)
        Me.mnuAbout.Text = "О программе"
        '
        'ToolTip
        '
        Me.ToolTip.Active = False
        Me.ToolTip.AutoPopDelay = 5000
        Me.ToolTip.InitialDelay = 500
        Me.ToolTip.IsBalloon = True
        Me.ToolTip.ReshowDelay = 100
        Me.ToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip.ToolTipTitle = "Просмотр пачки"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblDoubleNum1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPack, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(7, 32)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(505, 30)
        Me.TableLayoutPanel1.TabIndex = 10
        '
        'lblDoubleNum1
        '
        Me.lblDoubleNum1.AutoSize = True
        Me.lblDoubleNum1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDoubleNum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDoubleNum1.Location = New System.Drawing.Point(4, 1)
        Me.lblDoubleNum1.Name = "lblDoubleNum1"
        Me.lblDoubleNum1.Size = New System.Drawing.Size(102, 28)
        Me.lblDoubleNum1.TabIndex = 5
        Me.lblDoubleNum1.Text = "Дублированные СНИЛС"
        Me.lblDoubleNum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picCalcExperience
        '
        Me.picCalcExperience.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCalcExperience.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCalcExperience.Image = CType(resources.GetObject("picCalcExperience.Image"), System.Drawing.Image)
        Me.picCalcExperience.Location = New System.Drawing.Point(333, -2)
        Me.picCalcExperience.Name = "picCalcExperience"
        Me.picCalcExperience.Size = New System.Drawing.Size(187, 28)
        Me.picCalcExperience.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCalcExperience.TabIndex = 12
        Me.picCalcExperience.TabStop = False
        '
        'fclsCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 248)
        Me.Controls.Add(Me.picCalcExperience)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.tsStandart)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblPath)
        Me.Controls.Add(Me.txtPath)
        Me.Controls.Add(Me.btnFolder)
        Me.Controls.Add(Me.btnCheck)
        Me.Controls.Add(Me.lstDoubleNum)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "fclsCheck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Поиск дублированных СНИЛС"
        Me.tsStandart.ResumeLayout(False)
        Me.tsStandart.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.picCalcExperience, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstDoubleNum As System.Windows.Forms.ListBox
    Friend WithEvents btnCheck As System.Windows.Forms.Button
    Friend WithEvents btnFolder As System.Windows.Forms.Button
    Friend WithEvents fldFolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents lblPath As System.Windows.Forms.Label
    Friend WithEvents lblPack As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents prnPrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents tsStandart As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbHelp As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents tsbFormat As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblDoubleNum1 As System.Windows.Forms.Label
    Friend WithEvents picCalcExperience As System.Windows.Forms.PictureBox

End Class
