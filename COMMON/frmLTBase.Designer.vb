<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLTBase
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Me.menuLT = New System.Windows.Forms.MenuStrip
        Me.miFile = New System.Windows.Forms.ToolStripMenuItem
        Me.miSave = New System.Windows.Forms.ToolStripMenuItem
        Me.miPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.miPrinterSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.miClose = New System.Windows.Forms.ToolStripMenuItem
        Me.miRecord = New System.Windows.Forms.ToolStripMenuItem
        Me.miEditCmd = New System.Windows.Forms.ToolStripMenuItem
        Me.miUndoChanges = New System.Windows.Forms.ToolStripMenuItem
        Me.miDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.miPrevious = New System.Windows.Forms.ToolStripMenuItem
        Me.miNext = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.miFind = New System.Windows.Forms.ToolStripMenuItem
        Me.miSort = New System.Windows.Forms.ToolStripMenuItem
        Me.miHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.miScreenHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.miContents = New System.Windows.Forms.ToolStripMenuItem
        Me.miHowToUse = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.miAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.tsLT = New System.Windows.Forms.ToolStrip
        Me.tbsiSave = New System.Windows.Forms.ToolStripButton
        Me.tbsiUndo = New System.Windows.Forms.ToolStripButton
        Me.tbsiEdit = New System.Windows.Forms.ToolStripButton
        Me.save_undo_separator = New System.Windows.Forms.ToolStripSeparator
        Me.tbsiDelete = New System.Windows.Forms.ToolStripButton
        Me.del_prev_separator = New System.Windows.Forms.ToolStripSeparator
        Me.tbsiPrev = New System.Windows.Forms.ToolStripButton
        Me.tbsiNext = New System.Windows.Forms.ToolStripButton
        Me.tbsiFind = New System.Windows.Forms.ToolStripButton
        Me.tbsiSort = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tbsiPrint = New System.Windows.Forms.ToolStripButton
        Me.tbsiHelp = New System.Windows.Forms.ToolStripButton
        Me.tbsiClose = New System.Windows.Forms.ToolStripButton
        Me.ssLT = New System.Windows.Forms.StatusStrip
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.printSetup = New System.Windows.Forms.PrintDialog
        Me.menuLT.SuspendLayout()
        Me.tsLT.SuspendLayout()
        Me.ssLT.SuspendLayout()
        Me.SuspendLayout()
        '
        'menuLT
        '
        Me.menuLT.AllowMerge = False
        Me.menuLT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFile, Me.miRecord, Me.miHelp})
        Me.menuLT.Location = New System.Drawing.Point(0, 0)
        Me.menuLT.Name = "menuLT"
        Me.menuLT.TabIndex = 0
        '
        'miFile
        '
        Me.miFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miSave, Me.miPrint, Me.miPrinterSetup, Me.ToolStripSeparator1, Me.miClose})
        Me.miFile.Name = "miFile"
        Me.miFile.Text = "&File"
        '
        'miSave
        '
        Me.miSave.Name = "miSave"
        Me.miSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.miSave.Text = "&Save"
        '
        'miPrint
        '
        Me.miPrint.Name = "miPrint"
        Me.miPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.miPrint.Text = "&Print"
        '
        'miPrinterSetup
        '
        Me.miPrinterSetup.Name = "miPrinterSetup"
        Me.miPrinterSetup.Text = "P&rinter Setup..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'miClose
        '
        Me.miClose.Name = "miClose"
        Me.miClose.Text = "&Close"
        '
        'miRecord
        '
        Me.miRecord.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miEditCmd, Me.miUndoChanges, Me.miDelete, Me.ToolStripSeparator2, Me.miPrevious, Me.miNext, Me.ToolStripSeparator3, Me.miFind, Me.miSort})
        Me.miRecord.Name = "miRecord"
        Me.miRecord.Text = "&Record"
        '
        'miEditCmd
        '
        Me.miEditCmd.Name = "miEditCmd"
        Me.miEditCmd.Text = "&Edit"
        '
        'miUndoChanges
        '
        Me.miUndoChanges.Name = "miUndoChanges"
        Me.miUndoChanges.Text = "&Undo Changes"
        '
        'miDelete
        '
        Me.miDelete.Name = "miDelete"
        Me.miDelete.Text = "&Delete"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'miPrevious
        '
        Me.miPrevious.Name = "miPrevious"
        Me.miPrevious.Text = "&Previous"
        '
        'miNext
        '
        Me.miNext.Name = "miNext"
        Me.miNext.Text = "&Next"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'miFind
        '
        Me.miFind.Name = "miFind"
        Me.miFind.Text = "&Find"
        '
        'miSort
        '
        Me.miSort.Name = "miSort"
        Me.miSort.Text = "S&ort"
        '
        'miHelp
        '
        Me.miHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miScreenHelp, Me.miContents, Me.miHowToUse, Me.ToolStripSeparator4, Me.miAbout})
        Me.miHelp.Name = "miHelp"
        Me.miHelp.Text = "&Help"
        '
        'miScreenHelp
        '
        Me.miScreenHelp.Name = "miScreenHelp"
        Me.miScreenHelp.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.miScreenHelp.Text = "Screen Help"
        '
        'miContents
        '
        Me.miContents.Name = "miContents"
        Me.miContents.Text = "&Contents"
        '
        'miHowToUse
        '
        Me.miHowToUse.Name = "miHowToUse"
        Me.miHowToUse.Text = "&How to Use Help"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'miAbout
        '
        Me.miAbout.Name = "miAbout"
        Me.miAbout.Text = "&About"
        '
        'tsLT
        '
        Me.tsLT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbsiSave, Me.tbsiUndo, Me.tbsiEdit, Me.save_undo_separator, Me.tbsiDelete, Me.del_prev_separator, Me.tbsiPrev, Me.tbsiNext, Me.tbsiFind, Me.tbsiSort, Me.ToolStripSeparator5, Me.tbsiPrint, Me.tbsiHelp, Me.tbsiClose, Me.lblStatus})
        Me.tsLT.Location = New System.Drawing.Point(0, 24)
        Me.tsLT.Name = "tsLT"
        Me.tsLT.TabIndex = 1
        '
        'tbsiSave
        '
        Me.tbsiSave.Name = "tbsiSave"
        Me.tbsiSave.Text = "Save"
        '
        'tbsiUndo
        '
        Me.tbsiUndo.Name = "tbsiUndo"
        Me.tbsiUndo.Text = "Undo"
        '
        'tbsiEdit
        '
        Me.tbsiEdit.Name = "tbsiEdit"
        Me.tbsiEdit.Text = "Edit"
        '
        'save_undo_separator
        '
        Me.save_undo_separator.Name = "save_undo_separator"
        '
        'tbsiDelete
        '
        Me.tbsiDelete.Name = "tbsiDelete"
        Me.tbsiDelete.Text = "Delete"
        '
        'del_prev_separator
        '
        Me.del_prev_separator.Name = "del_prev_separator"
        '
        'tbsiPrev
        '
        Me.tbsiPrev.Name = "tbsiPrev"
        Me.tbsiPrev.Text = "Previous"
        '
        'tbsiNext
        '
        Me.tbsiNext.Name = "tbsiNext"
        Me.tbsiNext.Text = "Next"
        '
        'tbsiFind
        '
        Me.tbsiFind.Name = "tbsiFind"
        Me.tbsiFind.Text = "Find"
        '
        'tbsiSort
        '
        Me.tbsiSort.Name = "tbsiSort"
        Me.tbsiSort.Text = "Sort"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'tbsiPrint
        '
        Me.tbsiPrint.Name = "tbsiPrint"
        Me.tbsiPrint.Text = "Print"
        '
        'tbsiHelp
        '
        Me.tbsiHelp.Name = "tbsiHelp"
        Me.tbsiHelp.Text = "Help"
        '
        'tbsiClose
        '
        Me.tbsiClose.Name = "tbsiClose"
        Me.tbsiClose.Text = "Close"
        '
        'ssLT
        '
        Me.ssLT.Name = "ssLT"
        Me.ssLT.TabIndex = 2
        '
        'lblStatus
        '
        Me.lblStatus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Text = ""
        '
        'printSetup
        '
        Me.printSetup.UseEXDialog = True
        '
        'frmLTBase
        '
        ' AutoScaleDimensions are set by the program's designer for this form: setting them here too
        ' would scale the controls twice where the font differs from the designer's.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 445)
        Me.Controls.Add(Me.ssLT)
        Me.Controls.Add(Me.tsLT)
        Me.Controls.Add(Me.menuLT)
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.menuLT
        Me.Name = "frmLTBase"
        Me.menuLT.ResumeLayout(False)
        Me.menuLT.PerformLayout()
        Me.tsLT.ResumeLayout(False)
        Me.tsLT.PerformLayout()
        Me.ssLT.ResumeLayout(False)
        Me.ssLT.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Friend WithEvents menuLT As System.Windows.Forms.MenuStrip
    Protected Friend WithEvents miFile As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents miSave As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents miPrint As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents miPrinterSetup As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents miClose As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents miRecord As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents miEditCmd As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents miUndoChanges As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents miDelete As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents miPrevious As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents miNext As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents miFind As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents miSort As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents miHelp As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents miScreenHelp As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents miContents As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents miHowToUse As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents miAbout As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents tsLT As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents tbsiSave As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents tbsiUndo As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents tbsiEdit As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents save_undo_separator As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents tbsiDelete As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents del_prev_separator As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents tbsiPrev As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents tbsiNext As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents tbsiFind As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents tbsiSort As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents tbsiPrint As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents tbsiHelp As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents tbsiClose As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ssLT As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents printSetup As System.Windows.Forms.PrintDialog
End Class
