<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.KeyboardHook = New WindowsHookLib.LLKeyboardHook
        Me.LST = New System.Windows.Forms.ListBox
        Me.Notify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Context = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TShow = New System.Windows.Forms.ToolStripMenuItem
        Me.TWork = New System.Windows.Forms.ToolStripMenuItem
        Me.TClear = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.TOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.TAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.TExit = New System.Windows.Forms.ToolStripMenuItem
        Me.TStart = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.ShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.SWork = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SEditItem = New System.Windows.Forms.ToolStripButton
        Me.SMoveUp = New System.Windows.Forms.ToolStripButton
        Me.SMoveDown = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SRemove = New System.Windows.Forms.ToolStripButton
        Me.SClear = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SOptions = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.SContents = New System.Windows.Forms.ToolStripButton
        Me.SAbout = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.SExit = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.MFile = New System.Windows.Forms.ToolStripMenuItem
        Me.MWork = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator
        Me.MImport = New System.Windows.Forms.ToolStripMenuItem
        Me.MExport = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.MExit = New System.Windows.Forms.ToolStripMenuItem
        Me.MEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.MEditItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MMoveUp = New System.Windows.Forms.ToolStripMenuItem
        Me.MMoveDown = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.MRemove = New System.Windows.Forms.ToolStripMenuItem
        Me.MClear = New System.Windows.Forms.ToolStripMenuItem
        Me.MTools = New System.Windows.Forms.ToolStripMenuItem
        Me.MPredefinedText = New System.Windows.Forms.ToolStripMenuItem
        Me.MOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.MHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.MUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator
        Me.MContents = New System.Windows.Forms.ToolStripMenuItem
        Me.MAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.BG = New System.ComponentModel.BackgroundWorker
        Me.ClipboardHook = New WindowsHookLib.ClipboardHook
        Me.Open = New System.Windows.Forms.OpenFileDialog
        Me.Save = New System.Windows.Forms.SaveFileDialog
        Me.THook = New System.Windows.Forms.Timer(Me.components)
        Me.Context.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'LST
        '
        Me.LST.AllowDrop = True
        Me.LST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LST.FormattingEnabled = True
        Me.LST.Location = New System.Drawing.Point(0, 55)
        Me.LST.Name = "LST"
        Me.LST.Size = New System.Drawing.Size(282, 171)
        Me.LST.TabIndex = 19
        '
        'Notify
        '
        Me.Notify.BalloonTipTitle = "DalmeNex Multi Copy"
        Me.Notify.ContextMenuStrip = Me.Context
        Me.Notify.Icon = CType(resources.GetObject("Notify.Icon"), System.Drawing.Icon)
        Me.Notify.Text = "DalmeNex Multi Copy"
        Me.Notify.Visible = True
        '
        'Context
        '
        Me.Context.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TShow, Me.TWork, Me.TClear, Me.ToolStripMenuItem4, Me.TOptions, Me.ToolStripMenuItem7, Me.TAbout, Me.TExit})
        Me.Context.Name = "Context"
        Me.Context.Size = New System.Drawing.Size(170, 148)
        '
        'TShow
        '
        Me.TShow.Name = "TShow"
        Me.TShow.Size = New System.Drawing.Size(169, 22)
        Me.TShow.Text = "Show"
        '
        'TWork
        '
        Me.TWork.Image = CType(resources.GetObject("TWork.Image"), System.Drawing.Image)
        Me.TWork.Name = "TWork"
        Me.TWork.Size = New System.Drawing.Size(169, 22)
        Me.TWork.Text = "Enable Copy Engine"
        '
        'TClear
        '
        Me.TClear.Image = CType(resources.GetObject("TClear.Image"), System.Drawing.Image)
        Me.TClear.Name = "TClear"
        Me.TClear.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.TClear.Size = New System.Drawing.Size(169, 22)
        Me.TClear.Text = "Clear"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(166, 6)
        '
        'TOptions
        '
        Me.TOptions.Image = CType(resources.GetObject("TOptions.Image"), System.Drawing.Image)
        Me.TOptions.Name = "TOptions"
        Me.TOptions.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.TOptions.Size = New System.Drawing.Size(169, 22)
        Me.TOptions.Text = "Options..."
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(166, 6)
        '
        'TAbout
        '
        Me.TAbout.Image = CType(resources.GetObject("TAbout.Image"), System.Drawing.Image)
        Me.TAbout.Name = "TAbout"
        Me.TAbout.Size = New System.Drawing.Size(169, 22)
        Me.TAbout.Text = "About..."
        '
        'TExit
        '
        Me.TExit.Image = CType(resources.GetObject("TExit.Image"), System.Drawing.Image)
        Me.TExit.Name = "TExit"
        Me.TExit.Size = New System.Drawing.Size(169, 22)
        Me.TExit.Text = "Exit"
        '
        'TStart
        '
        Me.TStart.Enabled = True
        Me.TStart.Interval = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Copied items:"
        '
        'ShowToolStripMenuItem
        '
        Me.ShowToolStripMenuItem.Name = "ShowToolStripMenuItem"
        Me.ShowToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.ShowToolStripMenuItem.Text = "Show"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(100, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(106, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(149, 6)
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SWork, Me.ToolStripSeparator3, Me.SEditItem, Me.SMoveUp, Me.SMoveDown, Me.ToolStripSeparator2, Me.SRemove, Me.SClear, Me.ToolStripSeparator1, Me.SOptions, Me.ToolStripSeparator5, Me.SContents, Me.SAbout, Me.ToolStripSeparator4, Me.SExit})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(282, 31)
        Me.ToolStrip.TabIndex = 30
        Me.ToolStrip.Text = "Toolbar"
        '
        'SWork
        '
        Me.SWork.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SWork.Image = CType(resources.GetObject("SWork.Image"), System.Drawing.Image)
        Me.SWork.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SWork.Name = "SWork"
        Me.SWork.Size = New System.Drawing.Size(23, 28)
        Me.SWork.Text = "Enable Copy Engine"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'SEditItem
        '
        Me.SEditItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SEditItem.Image = CType(resources.GetObject("SEditItem.Image"), System.Drawing.Image)
        Me.SEditItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SEditItem.Name = "SEditItem"
        Me.SEditItem.Size = New System.Drawing.Size(23, 28)
        Me.SEditItem.Text = "Edit Item"
        '
        'SMoveUp
        '
        Me.SMoveUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SMoveUp.Image = CType(resources.GetObject("SMoveUp.Image"), System.Drawing.Image)
        Me.SMoveUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SMoveUp.Name = "SMoveUp"
        Me.SMoveUp.Size = New System.Drawing.Size(23, 28)
        Me.SMoveUp.Text = "Move Up"
        '
        'SMoveDown
        '
        Me.SMoveDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SMoveDown.Image = CType(resources.GetObject("SMoveDown.Image"), System.Drawing.Image)
        Me.SMoveDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SMoveDown.Name = "SMoveDown"
        Me.SMoveDown.Size = New System.Drawing.Size(23, 28)
        Me.SMoveDown.Text = "Move Down"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'SRemove
        '
        Me.SRemove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SRemove.Image = CType(resources.GetObject("SRemove.Image"), System.Drawing.Image)
        Me.SRemove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SRemove.Name = "SRemove"
        Me.SRemove.Size = New System.Drawing.Size(23, 28)
        Me.SRemove.Text = "Remove Selected"
        '
        'SClear
        '
        Me.SClear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SClear.Image = CType(resources.GetObject("SClear.Image"), System.Drawing.Image)
        Me.SClear.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SClear.Name = "SClear"
        Me.SClear.Size = New System.Drawing.Size(29, 28)
        Me.SClear.Text = "Clear List"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'SOptions
        '
        Me.SOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SOptions.Image = CType(resources.GetObject("SOptions.Image"), System.Drawing.Image)
        Me.SOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SOptions.Name = "SOptions"
        Me.SOptions.Size = New System.Drawing.Size(23, 28)
        Me.SOptions.Text = "Options..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'SContents
        '
        Me.SContents.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SContents.Image = CType(resources.GetObject("SContents.Image"), System.Drawing.Image)
        Me.SContents.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SContents.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SContents.Name = "SContents"
        Me.SContents.Size = New System.Drawing.Size(28, 28)
        Me.SContents.Text = "Contents..."
        '
        'SAbout
        '
        Me.SAbout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SAbout.Image = CType(resources.GetObject("SAbout.Image"), System.Drawing.Image)
        Me.SAbout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SAbout.Name = "SAbout"
        Me.SAbout.Size = New System.Drawing.Size(23, 28)
        Me.SAbout.Text = "About..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'SExit
        '
        Me.SExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SExit.Image = CType(resources.GetObject("SExit.Image"), System.Drawing.Image)
        Me.SExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SExit.Name = "SExit"
        Me.SExit.Size = New System.Drawing.Size(23, 28)
        Me.SExit.Text = "Exit"
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MFile, Me.MEdit, Me.MTools, Me.MHelp})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(282, 24)
        Me.MenuStrip.TabIndex = 31
        Me.MenuStrip.Text = "Menu"
        '
        'MFile
        '
        Me.MFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MWork, Me.ToolStripMenuItem9, Me.MImport, Me.MExport, Me.ToolStripMenuItem5, Me.MExit})
        Me.MFile.Name = "MFile"
        Me.MFile.Size = New System.Drawing.Size(35, 20)
        Me.MFile.Text = "&File"
        '
        'MWork
        '
        Me.MWork.Image = My.Resources.Resources.Disable
        Me.MWork.Name = "MWork"
        Me.MWork.Size = New System.Drawing.Size(177, 22)
        Me.MWork.Text = "&Enable Copy Engine"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(174, 6)
        '
        'MImport
        '
        Me.MImport.Image = CType(resources.GetObject("MImport.Image"), System.Drawing.Image)
        Me.MImport.Name = "MImport"
        Me.MImport.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MImport.Size = New System.Drawing.Size(177, 22)
        Me.MImport.Text = "Import List..."
        '
        'MExport
        '
        Me.MExport.Image = CType(resources.GetObject("MExport.Image"), System.Drawing.Image)
        Me.MExport.Name = "MExport"
        Me.MExport.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MExport.Size = New System.Drawing.Size(177, 22)
        Me.MExport.Text = "Export List..."
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(174, 6)
        '
        'MExit
        '
        Me.MExit.Image = CType(resources.GetObject("MExit.Image"), System.Drawing.Image)
        Me.MExit.Name = "MExit"
        Me.MExit.Size = New System.Drawing.Size(177, 22)
        Me.MExit.Text = "E&xit"
        '
        'MEdit
        '
        Me.MEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MEditItem, Me.MMoveUp, Me.MMoveDown, Me.ToolStripMenuItem6, Me.MRemove, Me.MClear})
        Me.MEdit.Name = "MEdit"
        Me.MEdit.Size = New System.Drawing.Size(37, 20)
        Me.MEdit.Text = "&Edit"
        '
        'MEditItem
        '
        Me.MEditItem.Image = CType(resources.GetObject("MEditItem.Image"), System.Drawing.Image)
        Me.MEditItem.Name = "MEditItem"
        Me.MEditItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.MEditItem.Size = New System.Drawing.Size(189, 22)
        Me.MEditItem.Text = "Edit Item"
        '
        'MMoveUp
        '
        Me.MMoveUp.Image = CType(resources.GetObject("MMoveUp.Image"), System.Drawing.Image)
        Me.MMoveUp.Name = "MMoveUp"
        Me.MMoveUp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.MMoveUp.Size = New System.Drawing.Size(189, 22)
        Me.MMoveUp.Text = "Move &Up"
        '
        'MMoveDown
        '
        Me.MMoveDown.Image = CType(resources.GetObject("MMoveDown.Image"), System.Drawing.Image)
        Me.MMoveDown.Name = "MMoveDown"
        Me.MMoveDown.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys)
        Me.MMoveDown.Size = New System.Drawing.Size(189, 22)
        Me.MMoveDown.Text = "Move &Down"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(186, 6)
        '
        'MRemove
        '
        Me.MRemove.Image = CType(resources.GetObject("MRemove.Image"), System.Drawing.Image)
        Me.MRemove.Name = "MRemove"
        Me.MRemove.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.MRemove.Size = New System.Drawing.Size(189, 22)
        Me.MRemove.Text = "&Remove Selected"
        '
        'MClear
        '
        Me.MClear.Image = CType(resources.GetObject("MClear.Image"), System.Drawing.Image)
        Me.MClear.Name = "MClear"
        Me.MClear.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.MClear.Size = New System.Drawing.Size(189, 22)
        Me.MClear.Text = "&Clear List"
        '
        'MTools
        '
        Me.MTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MPredefinedText, Me.MOptions})
        Me.MTools.Name = "MTools"
        Me.MTools.Size = New System.Drawing.Size(44, 20)
        Me.MTools.Text = "&Tools"
        '
        'MPredefinedText
        '
        Me.MPredefinedText.Name = "MPredefinedText"
        Me.MPredefinedText.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.MPredefinedText.Size = New System.Drawing.Size(182, 22)
        Me.MPredefinedText.Text = "Predefined &Text..."
        '
        'MOptions
        '
        Me.MOptions.Image = CType(resources.GetObject("MOptions.Image"), System.Drawing.Image)
        Me.MOptions.Name = "MOptions"
        Me.MOptions.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.MOptions.Size = New System.Drawing.Size(182, 22)
        Me.MOptions.Text = "&Options..."
        '
        'MHelp
        '
        Me.MHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MUpdate, Me.ToolStripMenuItem8, Me.MContents, Me.MAbout})
        Me.MHelp.Name = "MHelp"
        Me.MHelp.Size = New System.Drawing.Size(40, 20)
        Me.MHelp.Text = "&Help"
        '
        'MUpdate
        '
        Me.MUpdate.Name = "MUpdate"
        Me.MUpdate.Size = New System.Drawing.Size(163, 22)
        Me.MUpdate.Text = "&Check for Updates"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(160, 6)
        '
        'MContents
        '
        Me.MContents.Image = CType(resources.GetObject("MContents.Image"), System.Drawing.Image)
        Me.MContents.Name = "MContents"
        Me.MContents.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.MContents.Size = New System.Drawing.Size(163, 22)
        Me.MContents.Text = "&Contents..."
        '
        'MAbout
        '
        Me.MAbout.Image = CType(resources.GetObject("MAbout.Image"), System.Drawing.Image)
        Me.MAbout.Name = "MAbout"
        Me.MAbout.Size = New System.Drawing.Size(163, 22)
        Me.MAbout.Text = "&About..."
        '
        'BG
        '
        Me.BG.WorkerSupportsCancellation = True
        '
        'Open
        '
        Me.Open.Filter = "Text files (*.txt)|*.txt"
        '
        'Save
        '
        Me.Save.Filter = "Text files (*.txt)|*.txt"
        '
        'THook
        '
        Me.THook.Enabled = True
        Me.THook.Interval = 1000
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(282, 226)
        Me.Controls.Add(Me.LST)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Main"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DalmeNex Multi Copy"
        Me.Context.ResumeLayout(False)
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents KeyboardHook As WindowsHookLib.LLKeyboardHook
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LST As System.Windows.Forms.ListBox
    Friend WithEvents Notify As System.Windows.Forms.NotifyIcon
    Friend WithEvents TStart As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Context As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TWork As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents SMoveUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents SMoveDown As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents MFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MWork As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MMoveUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MMoveDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MContents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SRemove As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SWork As System.Windows.Forms.ToolStripButton
    Friend WithEvents SClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents SAbout As System.Windows.Forms.ToolStripButton
    Friend WithEvents SExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents SContents As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SOptions As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BG As System.ComponentModel.BackgroundWorker
    Friend WithEvents ClipboardHook As WindowsHookLib.ClipboardHook
    Friend WithEvents MClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MEditItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SEditItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents MImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Open As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Save As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MPredefinedText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents THook As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
End Class
