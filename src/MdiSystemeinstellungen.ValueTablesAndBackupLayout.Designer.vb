Partial Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim SuperToolTip299 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem299 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem299 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip300 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem300 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem300 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.SimpleButton3.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(140, 29)
        Me.SimpleButton3.TabIndex = 0
        Me.SimpleButton3.Tag = "269"
        Me.SimpleButton3.Text = "bearbeiten"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Location = New System.Drawing.Point(215, 110)
        Me.SimpleButton5.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(140, 29)
        Me.SimpleButton5.TabIndex = 0
        Me.SimpleButton5.Tag = "269"
        Me.SimpleButton5.Text = "bearbeiten"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Location = New System.Drawing.Point(215, 74)
        Me.SimpleButton4.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(140, 29)
        Me.SimpleButton4.TabIndex = 0
        Me.SimpleButton4.Tag = "269"
        Me.SimpleButton4.Text = "bearbeiten"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(26, 61)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(94, 16)
        Me.LabelControl15.TabIndex = 1
        Me.LabelControl15.Tag = "274"
        Me.LabelControl15.Text = "Colorationsarten"
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.LabelControl14)
        Me.GroupControl5.Controls.Add(Me.SimpleButton2)
        Me.GroupControl5.Controls.Add(Me.LabelControl13)
        Me.GroupControl5.Controls.Add(Me.SimpleButton1)
        Me.GroupControl5.Location = New System.Drawing.Point(38, 24)
        Me.GroupControl5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(409, 128)
        Me.GroupControl5.TabIndex = 0
        Me.GroupControl5.Tag = "270"
        Me.GroupControl5.Text = "Terminkalender"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(26, 94)
        Me.LabelControl14.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(63, 16)
        Me.LabelControl14.TabIndex = 1
        Me.LabelControl14.Tag = "272"
        Me.LabelControl14.Text = "Tätigkeiten"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(215, 74)
        Me.SimpleButton2.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(140, 29)
        Me.SimpleButton2.TabIndex = 0
        Me.SimpleButton2.Tag = "269"
        Me.SimpleButton2.Text = "bearbeiten"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(26, 59)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(146, 16)
        Me.LabelControl13.TabIndex = 1
        Me.LabelControl13.Tag = "271"
        Me.LabelControl13.Text = "geplante Dienstleistungen"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(215, 39)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(140, 29)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Tag = "269"
        Me.SimpleButton1.Text = "bearbeiten"
        '
        'XtraTabPageBackup
        '
        Me.XtraTabPageBackup.AutoScroll = True
        Me.XtraTabPageBackup.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.XtraTabPageBackup.Controls.Add(Me.XtraScrollableControl5)
        Me.XtraTabPageBackup.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPageBackup.Name = "XtraTabPageBackup"
        Me.XtraTabPageBackup.Size = New System.Drawing.Size(1391, 707)
        Me.XtraTabPageBackup.Tag = "146"
        Me.XtraTabPageBackup.Text = "Datensicherung"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Controls.Add(Me.GroupControl15)
        Me.XtraScrollableControl5.Controls.Add(Me.GroupControl9)
        Me.XtraScrollableControl5.Controls.Add(Me.GroupControl8)
        Me.XtraScrollableControl5.Controls.Add(Me.GroupControl25)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl5.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(1391, 707)
        Me.XtraScrollableControl5.TabIndex = 1
        '
        'GroupControl15
        '
        Me.GroupControl15.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl15.AppearanceCaption.Options.UseFont = True
        Me.GroupControl15.Controls.Add(Me.ArchiveDateUntilDateEditField)
        Me.GroupControl15.Controls.Add(Me.LabelControl78)
        Me.GroupControl15.Controls.Add(Me.DeleteArchivedAppointmentsCheckEdit)
        Me.GroupControl15.Controls.Add(Me.CmdImportArchive)
        Me.GroupControl15.Controls.Add(Me.CmdStartArchiving)
        Me.GroupControl15.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl15.Location = New System.Drawing.Point(0, 660)
        Me.GroupControl15.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(1391, 219)
        Me.GroupControl15.TabIndex = 3
        Me.GroupControl15.Text = "Archivierung"
        '
        'ArchiveDateUntilDateEditField
        '
        Me.ArchiveDateUntilDateEditField.EditValue = Nothing
        Me.ArchiveDateUntilDateEditField.Location = New System.Drawing.Point(222, 34)
        Me.ArchiveDateUntilDateEditField.Margin = New System.Windows.Forms.Padding(4)
        Me.ArchiveDateUntilDateEditField.Name = "ArchiveDateUntilDateEditField"
        Me.ArchiveDateUntilDateEditField.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArchiveDateUntilDateEditField.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ArchiveDateUntilDateEditField.Size = New System.Drawing.Size(184, 22)
        Me.ArchiveDateUntilDateEditField.TabIndex = 0
        '
        'LabelControl78
        '
        Me.LabelControl78.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl78.Location = New System.Drawing.Point(41, 34)
        Me.LabelControl78.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl78.Name = "LabelControl78"
        Me.LabelControl78.Size = New System.Drawing.Size(184, 21)
        Me.LabelControl78.TabIndex = 0
        Me.LabelControl78.Tag = "420"
        Me.LabelControl78.Text = "Archivierung Termine vor:"
        '
        'DeleteArchivedAppointmentsCheckEdit
        '
        Me.DeleteArchivedAppointmentsCheckEdit.Location = New System.Drawing.Point(216, 66)
        Me.DeleteArchivedAppointmentsCheckEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.DeleteArchivedAppointmentsCheckEdit.Name = "DeleteArchivedAppointmentsCheckEdit"
        Me.DeleteArchivedAppointmentsCheckEdit.Properties.Caption = "Archivierte Termine löschen"
        Me.DeleteArchivedAppointmentsCheckEdit.Size = New System.Drawing.Size(264, 21)
        Me.DeleteArchivedAppointmentsCheckEdit.TabIndex = 1
        Me.DeleteArchivedAppointmentsCheckEdit.Tag = "421"
        '
        'CmdImportArchive
        '
        Me.CmdImportArchive.Enabled = False
        Me.CmdImportArchive.Location = New System.Drawing.Point(38, 131)
        Me.CmdImportArchive.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdImportArchive.Name = "CmdImportArchive"
        Me.CmdImportArchive.Size = New System.Drawing.Size(220, 29)
        Me.CmdImportArchive.TabIndex = 3
        Me.CmdImportArchive.Tag = "423"
        Me.CmdImportArchive.Text = "Archivierte Daten wiederherstellen"
        Me.CmdImportArchive.Visible = False
        '
        'CmdStartArchiving
        '
        Me.CmdStartArchiving.Location = New System.Drawing.Point(38, 96)
        Me.CmdStartArchiving.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdStartArchiving.Name = "CmdStartArchiving"
        Me.CmdStartArchiving.Size = New System.Drawing.Size(220, 29)
        Me.CmdStartArchiving.TabIndex = 2
        Me.CmdStartArchiving.Tag = "422"
        Me.CmdStartArchiving.Text = "Archivierung jetzt durchführen"
        '
        'GroupControl9
        '
        Me.GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl9.AppearanceCaption.Options.UseFont = True
        Me.GroupControl9.Controls.Add(Me.TimeOfBackup)
        Me.GroupControl9.Controls.Add(Me.cmdSetDayOfBackupToday)
        Me.GroupControl9.Controls.Add(Me.AutoBckFlag)
        Me.GroupControl9.Controls.Add(Me.LabelControl24)
        Me.GroupControl9.Controls.Add(Me.LabelControl23)
        Me.GroupControl9.Controls.Add(Me.DayOfBackup)
        Me.GroupControl9.Controls.Add(Me.cmdRecoverDB)
        Me.GroupControl9.Controls.Add(Me.LabelControl22)
        Me.GroupControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl9.Location = New System.Drawing.Point(0, 378)
        Me.GroupControl9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(1391, 282)
        Me.GroupControl9.TabIndex = 2
        Me.GroupControl9.Tag = "280"
        Me.GroupControl9.Text = "Daten wiederherstellen"
        '
        'TimeOfBackup
        '
        Me.TimeOfBackup.Location = New System.Drawing.Point(174, 171)
        Me.TimeOfBackup.Margin = New System.Windows.Forms.Padding(4)
        Me.TimeOfBackup.Name = "TimeOfBackup"
        Me.TimeOfBackup.Size = New System.Drawing.Size(168, 94)
        Me.TimeOfBackup.TabIndex = 3
        '
        'cmdSetDayOfBackupToday
        '
        Me.cmdSetDayOfBackupToday.Location = New System.Drawing.Point(300, 132)
        Me.cmdSetDayOfBackupToday.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSetDayOfBackupToday.Name = "cmdSetDayOfBackupToday"
        Me.cmdSetDayOfBackupToday.Size = New System.Drawing.Size(75, 24)
        Me.cmdSetDayOfBackupToday.TabIndex = 2
        Me.cmdSetDayOfBackupToday.Tag = "285"
        Me.cmdSetDayOfBackupToday.Text = "heute"
        '
        'AutoBckFlag
        '
        Me.AutoBckFlag.Location = New System.Drawing.Point(38, 106)
        Me.AutoBckFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.AutoBckFlag.Name = "AutoBckFlag"
        Me.AutoBckFlag.Properties.Caption = "Automatische Sicherungen wählen"
        Me.AutoBckFlag.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AutoBckFlag.Size = New System.Drawing.Size(264, 21)
        Me.AutoBckFlag.TabIndex = 0
        Me.AutoBckFlag.Tag = "282"
        '
        'LabelControl24
        '
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl24.Location = New System.Drawing.Point(39, 169)
        Me.LabelControl24.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(128, 16)
        Me.LabelControl24.TabIndex = 7
        Me.LabelControl24.Tag = "284"
        Me.LabelControl24.Text = "Uhrzeit"
        '
        'LabelControl23
        '
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl23.Location = New System.Drawing.Point(39, 135)
        Me.LabelControl23.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(128, 16)
        Me.LabelControl23.TabIndex = 7
        Me.LabelControl23.Tag = "283"
        Me.LabelControl23.Text = "Tag der Sicherung"
        '
        'DayOfBackup
        '
        Me.DayOfBackup.EditValue = Nothing
        Me.DayOfBackup.Location = New System.Drawing.Point(174, 132)
        Me.DayOfBackup.Margin = New System.Windows.Forms.Padding(4)
        Me.DayOfBackup.Name = "DayOfBackup"
        Me.DayOfBackup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DayOfBackup.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DayOfBackup.Size = New System.Drawing.Size(128, 22)
        Me.DayOfBackup.TabIndex = 1
        '
        'cmdRecoverDB
        '
        Me.cmdRecoverDB.Location = New System.Drawing.Point(370, 206)
        Me.cmdRecoverDB.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdRecoverDB.Name = "cmdRecoverDB"
        Me.cmdRecoverDB.Size = New System.Drawing.Size(236, 58)
        Me.cmdRecoverDB.TabIndex = 4
        Me.cmdRecoverDB.Tag = "286"
        Me.cmdRecoverDB.Text = "Alle Datenbanken wiederherstellen"
        '
        'LabelControl22
        '
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl22.Location = New System.Drawing.Point(39, 34)
        Me.LabelControl22.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(446, 48)
        Me.LabelControl22.TabIndex = 0
        Me.LabelControl22.Tag = "281"
        Me.LabelControl22.Text = "Die Wiederherstellung der Daten ersetzt die aktuellen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datenbanken durch eine gesicherte Version. Sie haben" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "die Option, auch die automatischen Sicher" &
    "ungen zu wählen."
        '
        'GroupControl8
        '
        Me.GroupControl8.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl8.AppearanceCaption.Options.UseFont = True
        Me.GroupControl8.Controls.Add(Me.BackupPassRepeatPanel)
        Me.GroupControl8.Controls.Add(Me.LockBackupPasswort)
        Me.GroupControl8.Controls.Add(Me.LabelControl64)
        Me.GroupControl8.Controls.Add(Me.DeletePasswort)
        Me.GroupControl8.Controls.Add(Me.OpenBackupPath)
        Me.GroupControl8.Controls.Add(Me.BackupDirectory)
        Me.GroupControl8.Controls.Add(Me.SimpleButton8)
        Me.GroupControl8.Controls.Add(Me.autoBackupToggle)
        Me.GroupControl8.Controls.Add(Me.LabelControl62)
        Me.GroupControl8.Controls.Add(Me.backupIntervalPanel)
        Me.GroupControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl8.Location = New System.Drawing.Point(0, 114)
        Me.GroupControl8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(1391, 264)
        Me.GroupControl8.TabIndex = 1
        Me.GroupControl8.Tag = "287"
        Me.GroupControl8.Text = "Daten sichern"
        '
        'BackupPassRepeatPanel
        '
        Me.BackupPassRepeatPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BackupPassRepeatPanel.Appearance.Options.UseBackColor = True
        Me.BackupPassRepeatPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BackupPassRepeatPanel.Controls.Add(Me.LockBackupPasswortMirror)
        Me.BackupPassRepeatPanel.Controls.Add(Me.LabelControl63)
        Me.BackupPassRepeatPanel.Location = New System.Drawing.Point(20, 96)
        Me.BackupPassRepeatPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.BackupPassRepeatPanel.Name = "BackupPassRepeatPanel"
        Me.BackupPassRepeatPanel.Size = New System.Drawing.Size(449, 35)
        Me.BackupPassRepeatPanel.TabIndex = 6
        Me.BackupPassRepeatPanel.Visible = False
        '
        'LockBackupPasswortMirror
        '
        Me.LockBackupPasswortMirror.Location = New System.Drawing.Point(202, 5)
        Me.LockBackupPasswortMirror.Margin = New System.Windows.Forms.Padding(4)
        Me.LockBackupPasswortMirror.Name = "LockBackupPasswortMirror"
        Me.LockBackupPasswortMirror.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.LockBackupPasswortMirror.Size = New System.Drawing.Size(201, 22)
        Me.LockBackupPasswortMirror.TabIndex = 0
        '
        'LabelControl63
        '
        Me.LabelControl63.Location = New System.Drawing.Point(21, 9)
        Me.LabelControl63.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(135, 16)
        Me.LabelControl63.TabIndex = 0
        Me.LabelControl63.Tag = "290"
        Me.LabelControl63.Text = "Passwort Wiederholung"
        '
        'LockBackupPasswort
        '
        Me.LockBackupPasswort.Location = New System.Drawing.Point(222, 69)
        Me.LockBackupPasswort.Margin = New System.Windows.Forms.Padding(4)
        Me.LockBackupPasswort.MenuManager = Me.RibbonControlSystem
        Me.LockBackupPasswort.Name = "LockBackupPasswort"
        Me.LockBackupPasswort.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.LockBackupPasswort.Size = New System.Drawing.Size(201, 22)
        Me.LockBackupPasswort.TabIndex = 2
        '
        'LabelControl64
        '
        Me.LabelControl64.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl64.Location = New System.Drawing.Point(41, 71)
        Me.LabelControl64.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(174, 16)
        Me.LabelControl64.TabIndex = 0
        Me.LabelControl64.Tag = "289"
        Me.LabelControl64.Text = "Passwort"
        '
        'DeletePasswort
        '
        Me.DeletePasswort.Location = New System.Drawing.Point(422, 69)
        Me.DeletePasswort.Margin = New System.Windows.Forms.Padding(4)
        Me.DeletePasswort.Name = "DeletePasswort"
        Me.DeletePasswort.Size = New System.Drawing.Size(29, 24)
        Me.DeletePasswort.TabIndex = 3
        Me.DeletePasswort.Text = "..."
        '
        'OpenBackupPath
        '
        Me.OpenBackupPath.Location = New System.Drawing.Point(592, 38)
        Me.OpenBackupPath.Margin = New System.Windows.Forms.Padding(4)
        Me.OpenBackupPath.Name = "OpenBackupPath"
        Me.OpenBackupPath.Size = New System.Drawing.Size(31, 24)
        Me.OpenBackupPath.TabIndex = 1
        Me.OpenBackupPath.Text = "..."
        '
        'BackupDirectory
        '
        Me.BackupDirectory.Location = New System.Drawing.Point(222, 38)
        Me.BackupDirectory.Margin = New System.Windows.Forms.Padding(4)
        Me.BackupDirectory.MenuManager = Me.RibbonControlSystem
        Me.BackupDirectory.Name = "BackupDirectory"
        Me.BackupDirectory.Size = New System.Drawing.Size(371, 22)
        Me.BackupDirectory.TabIndex = 0
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Location = New System.Drawing.Point(38, 221)
        Me.SimpleButton8.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(220, 29)
        Me.SimpleButton8.TabIndex = 5
        Me.SimpleButton8.Tag = "294"
        Me.SimpleButton8.Text = "Datensicherung jetzt durchführen"
        '
        'autoBackupToggle
        '
        Me.autoBackupToggle.Location = New System.Drawing.Point(35, 152)
        Me.autoBackupToggle.Margin = New System.Windows.Forms.Padding(4)
        Me.autoBackupToggle.Name = "autoBackupToggle"
        Me.autoBackupToggle.Properties.Caption = "Automatische Datensicherung ein/aus"
        Me.autoBackupToggle.Size = New System.Drawing.Size(264, 21)
        Me.autoBackupToggle.TabIndex = 4
        Me.autoBackupToggle.Tag = "291"
        '
        'LabelControl62
        '
        Me.LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl62.Location = New System.Drawing.Point(41, 40)
        Me.LabelControl62.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(174, 16)
        Me.LabelControl62.TabIndex = 0
        Me.LabelControl62.Tag = "288"
        Me.LabelControl62.Text = "Datensicherungsverzeichnis"
        '
        'backupIntervalPanel
        '
        Me.backupIntervalPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.backupIntervalPanel.Controls.Add(Me.autoBackupInterval)
        Me.backupIntervalPanel.Controls.Add(Me.LabelControl21)
        Me.backupIntervalPanel.Controls.Add(Me.LabelControl20)
        Me.backupIntervalPanel.Enabled = False
        Me.backupIntervalPanel.Location = New System.Drawing.Point(74, 175)
        Me.backupIntervalPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.backupIntervalPanel.Name = "backupIntervalPanel"
        Me.backupIntervalPanel.Size = New System.Drawing.Size(558, 38)
        Me.backupIntervalPanel.TabIndex = 2
        '
        'autoBackupInterval
        '
        Me.autoBackupInterval.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.autoBackupInterval.Location = New System.Drawing.Point(229, 0)
        Me.autoBackupInterval.Margin = New System.Windows.Forms.Padding(4)
        Me.autoBackupInterval.Name = "autoBackupInterval"
        Me.autoBackupInterval.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.autoBackupInterval.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.autoBackupInterval.Properties.MaxValue = New Decimal(New Integer() {6, 0, 0, 0})
        Me.autoBackupInterval.Size = New System.Drawing.Size(62, 22)
        Me.autoBackupInterval.TabIndex = 1
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(300, 4)
        Me.LabelControl21.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(47, 16)
        Me.LabelControl21.TabIndex = 2
        Me.LabelControl21.Tag = "293"
        Me.LabelControl21.Text = "Stunden"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(4, 4)
        Me.LabelControl20.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(193, 16)
        Me.LabelControl20.TabIndex = 0
        Me.LabelControl20.Tag = "292"
        Me.LabelControl20.Text = "Automatische Datensicherung alle"
        '
        'GroupControl25
        '
        Me.GroupControl25.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl25.AppearanceCaption.Options.UseFont = True
        Me.GroupControl25.Controls.Add(Me.OpenGoBDPath)
        Me.GroupControl25.Controls.Add(Me.GoBDDirectory)
        Me.GroupControl25.Controls.Add(Me.LabelControl80)
        Me.GroupControl25.Controls.Add(Me.LabelControl79)
        Me.GroupControl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl25.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl25.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl25.Name = "GroupControl25"
        Me.GroupControl25.Size = New System.Drawing.Size(1391, 114)
        Me.GroupControl25.TabIndex = 0
        Me.GroupControl25.Text = "GoBD/GDPdU Daten"
        '
        'OpenGoBDPath
        '
        Me.OpenGoBDPath.Location = New System.Drawing.Point(592, 66)
        Me.OpenGoBDPath.Margin = New System.Windows.Forms.Padding(4)
        Me.OpenGoBDPath.Name = "OpenGoBDPath"
        Me.OpenGoBDPath.Size = New System.Drawing.Size(31, 24)
        Me.OpenGoBDPath.TabIndex = 8
        Me.OpenGoBDPath.Text = "..."
        '
        'GoBDDirectory
        '
        Me.GoBDDirectory.Location = New System.Drawing.Point(222, 66)
        Me.GoBDDirectory.Margin = New System.Windows.Forms.Padding(4)
        Me.GoBDDirectory.MenuManager = Me.RibbonControlSystem
        Me.GoBDDirectory.Name = "GoBDDirectory"
        Me.GoBDDirectory.Size = New System.Drawing.Size(371, 22)
        Me.GoBDDirectory.TabIndex = 7
        '
        'LabelControl80
        '
        Me.LabelControl80.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl80.Location = New System.Drawing.Point(41, 41)
        Me.LabelControl80.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl80.Name = "LabelControl80"
        Me.LabelControl80.Size = New System.Drawing.Size(489, 16)
        Me.LabelControl80.TabIndex = 6
        Me.LabelControl80.Tag = ""
        Me.LabelControl80.Text = "Empfehlung: Geben Sie einen USB Stick als Verzeichnis für diese Daten an."
        '
        'LabelControl79
        '
        Me.LabelControl79.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl79.Location = New System.Drawing.Point(41, 69)
        Me.LabelControl79.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl79.Name = "LabelControl79"
        Me.LabelControl79.Size = New System.Drawing.Size(174, 16)
        Me.LabelControl79.TabIndex = 6
        Me.LabelControl79.Tag = ""
        Me.LabelControl79.Text = "Datenverzeichnis"
        '
        'XtraTabPageMisc
        '
        Me.XtraTabPageMisc.Controls.Add(Me.XtraScrollableControl2)
        Me.XtraTabPageMisc.Controls.Add(Me.SimpleButton12)
        Me.XtraTabPageMisc.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPageMisc.Name = "XtraTabPageMisc"
        Me.XtraTabPageMisc.Size = New System.Drawing.Size(1391, 707)
        Me.XtraTabPageMisc.Tag = "147"
        Me.XtraTabPageMisc.Text = "Wichtige Einstellungen"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.AutoUpdateGroup)
        Me.XtraScrollableControl2.Controls.Add(Me.StockGroup)
        Me.XtraScrollableControl2.Controls.Add(Me.ProtocolGroup)
        Me.XtraScrollableControl2.Controls.Add(Me.ExportGroup)
        Me.XtraScrollableControl2.Controls.Add(Me.EmployeeGroup)
        Me.XtraScrollableControl2.Controls.Add(Me.TurnoverGroup)
        Me.XtraScrollableControl2.Controls.Add(Me.DefaultsKasse)
        Me.XtraScrollableControl2.Controls.Add(Me.ScannerGroup)
        Me.XtraScrollableControl2.Controls.Add(Me.WorktimeGroup)
        Me.XtraScrollableControl2.Controls.Add(Me.SchedulerGroup)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(1391, 707)
        Me.XtraScrollableControl2.TabIndex = 9
        '
        'AutoUpdateGroup
        '
        Me.AutoUpdateGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.AutoUpdateGroup.AppearanceCaption.Options.UseFont = True
        Me.AutoUpdateGroup.Controls.Add(Me.SysCalrodexFtpServer)
        Me.AutoUpdateGroup.Controls.Add(Me.LSysCalrodexFtpServer)
        Me.AutoUpdateGroup.Controls.Add(Me.AutoUpdate)
        Me.AutoUpdateGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.AutoUpdateGroup.Location = New System.Drawing.Point(0, 2029)
        Me.AutoUpdateGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.AutoUpdateGroup.Name = "AutoUpdateGroup"
        Me.AutoUpdateGroup.Size = New System.Drawing.Size(1391, 139)
        Me.AutoUpdateGroup.TabIndex = 6
        Me.AutoUpdateGroup.Tag = "335"
        Me.AutoUpdateGroup.Text = "Automatische Updates"
        '
        'SysCalrodexFtpServer
        '
        Me.SysCalrodexFtpServer.Location = New System.Drawing.Point(456, 36)
        Me.SysCalrodexFtpServer.Margin = New System.Windows.Forms.Padding(4)
        Me.SysCalrodexFtpServer.Name = "SysCalrodexFtpServer"
        Me.SysCalrodexFtpServer.Properties.Mask.EditMask = ".+@.+\..+"
        Me.SysCalrodexFtpServer.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.SysCalrodexFtpServer.Size = New System.Drawing.Size(342, 22)
        Me.SysCalrodexFtpServer.TabIndex = 6
        Me.SysCalrodexFtpServer.Visible = False
        '
        'LSysCalrodexFtpServer
        '
        Me.LSysCalrodexFtpServer.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LSysCalrodexFtpServer.Location = New System.Drawing.Point(310, 40)
        Me.LSysCalrodexFtpServer.Margin = New System.Windows.Forms.Padding(4)
        Me.LSysCalrodexFtpServer.Name = "LSysCalrodexFtpServer"
        Me.LSysCalrodexFtpServer.Size = New System.Drawing.Size(148, 20)
        Me.LSysCalrodexFtpServer.TabIndex = 5
        Me.LSysCalrodexFtpServer.Tag = "315"
        Me.LSysCalrodexFtpServer.Text = "Calrodex FTP Server"
        Me.LSysCalrodexFtpServer.Visible = False
        '
        'AutoUpdate
        '
        Me.AutoUpdate.Location = New System.Drawing.Point(22, 36)
        Me.AutoUpdate.Margin = New System.Windows.Forms.Padding(4)
        Me.AutoUpdate.Name = "AutoUpdate"
        Me.AutoUpdate.Properties.Caption = "Suche Updates beim Start"
        Me.AutoUpdate.Size = New System.Drawing.Size(226, 21)
        Me.AutoUpdate.TabIndex = 1
        Me.AutoUpdate.Tag = "336"
        '
        'StockGroup
        '
        Me.StockGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.StockGroup.AppearanceCaption.Options.UseFont = True
        Me.StockGroup.Controls.Add(Me.StockManagement)
        Me.StockGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.StockGroup.Location = New System.Drawing.Point(0, 1884)
        Me.StockGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.StockGroup.Name = "StockGroup"
        Me.StockGroup.Size = New System.Drawing.Size(1391, 145)
        Me.StockGroup.TabIndex = 6
        Me.StockGroup.Tag = "333"
        Me.StockGroup.Text = "Lagerverwaltung"
        '
        'StockManagement
        '
        Me.StockManagement.Location = New System.Drawing.Point(22, 36)
        Me.StockManagement.Margin = New System.Windows.Forms.Padding(4)
        Me.StockManagement.Name = "StockManagement"
        Me.StockManagement.Properties.Caption = "Lagerverwaltung einschalten"
        Me.StockManagement.Size = New System.Drawing.Size(226, 21)
        Me.StockManagement.TabIndex = 1
        Me.StockManagement.Tag = "334"
        '
        'ProtocolGroup
        '
        Me.ProtocolGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ProtocolGroup.AppearanceCaption.Options.UseFont = True
        Me.ProtocolGroup.Controls.Add(Me.ProtocolEnable)
        Me.ProtocolGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProtocolGroup.Location = New System.Drawing.Point(0, 1739)
        Me.ProtocolGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.ProtocolGroup.Name = "ProtocolGroup"
        Me.ProtocolGroup.Size = New System.Drawing.Size(1391, 145)
        Me.ProtocolGroup.TabIndex = 6
        Me.ProtocolGroup.Tag = "331"
        Me.ProtocolGroup.Text = "Protokollierung"
        '
        'ProtocolEnable
        '
        Me.ProtocolEnable.Location = New System.Drawing.Point(22, 36)
        Me.ProtocolEnable.Margin = New System.Windows.Forms.Padding(4)
        Me.ProtocolEnable.Name = "ProtocolEnable"
        Me.ProtocolEnable.Properties.Caption = "Protokollierung einschalten"
        Me.ProtocolEnable.Size = New System.Drawing.Size(226, 21)
        Me.ProtocolEnable.TabIndex = 1
        Me.ProtocolEnable.Tag = "332"
        '
        'ExportGroup
        '
        Me.ExportGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ExportGroup.AppearanceCaption.Options.UseFont = True
        Me.ExportGroup.Controls.Add(Me.ExcelExportFormat)
        Me.ExportGroup.Controls.Add(Me.GroupControl28)
        Me.ExportGroup.Controls.Add(Me.LabelControl56)
        Me.ExportGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExportGroup.Location = New System.Drawing.Point(0, 1465)
        Me.ExportGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.ExportGroup.Name = "ExportGroup"
        Me.ExportGroup.Size = New System.Drawing.Size(1391, 274)
        Me.ExportGroup.TabIndex = 6
        Me.ExportGroup.Tag = "329"
        Me.ExportGroup.Text = "Exporteinstellungen"
        '
        'ExcelExportFormat
        '
        Me.ExcelExportFormat.Location = New System.Drawing.Point(254, 38)
        Me.ExcelExportFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.ExcelExportFormat.MenuManager = Me.RibbonControlSystem
        Me.ExcelExportFormat.Name = "ExcelExportFormat"
        Me.ExcelExportFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ExcelExportFormat.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Office 97 (.xls)", 97, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ab Office 2000 und Office MAC (.xlsx)", 2000, -1)})
        Me.ExcelExportFormat.Size = New System.Drawing.Size(142, 22)
        Me.ExcelExportFormat.TabIndex = 0
        Me.ExcelExportFormat.Tag = "342"
        '
        'GroupControl28
        '
        Me.GroupControl28.Controls.Add(Me.SendStatisticDate)
        Me.GroupControl28.Controls.Add(Me.LabelControl83)
        Me.GroupControl28.Controls.Add(Me.LabelControl84)
        Me.GroupControl28.Controls.Add(Me.StatisticsSendEmailTo)
        Me.GroupControl28.Location = New System.Drawing.Point(22, 70)
        Me.GroupControl28.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl28.Name = "GroupControl28"
        Me.GroupControl28.Size = New System.Drawing.Size(630, 99)
        Me.GroupControl28.TabIndex = 11
        Me.GroupControl28.Tag = "411"
        Me.GroupControl28.Text = "Alle Statistiken automatisch versenden (Unternehmensberatung) "
        '
        'SendStatisticDate
        '
        Me.SendStatisticDate.EditValue = 0
        Me.SendStatisticDate.Location = New System.Drawing.Point(270, 64)
        Me.SendStatisticDate.Margin = New System.Windows.Forms.Padding(4)
        Me.SendStatisticDate.MenuManager = Me.RibbonControlSystem
        Me.SendStatisticDate.Name = "SendStatisticDate"
        Me.SendStatisticDate.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SendStatisticDate.Properties.Appearance.Options.UseBackColor = True
        Me.SendStatisticDate.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Wöchentlich"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Monatlich"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Nie")})
        Me.SendStatisticDate.Size = New System.Drawing.Size(344, 29)
        ToolTipTitleItem299.Text = "Berechnung der Urlaubstage"
        ToolTipItem299.LeftIndent = 6
        SuperToolTip299.Items.Add(ToolTipTitleItem299)
        SuperToolTip299.Items.Add(ToolTipItem299)
        Me.SendStatisticDate.SuperTip = SuperToolTip299
        Me.SendStatisticDate.TabIndex = 15
        '
        'LabelControl83
        '
        Me.LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl83.Location = New System.Drawing.Point(9, 36)
        Me.LabelControl83.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl83.Name = "LabelControl83"
        Me.LabelControl83.Size = New System.Drawing.Size(259, 16)
        Me.LabelControl83.TabIndex = 12
        Me.LabelControl83.Tag = "414"
        Me.LabelControl83.Text = "Statistiken automatisch senden an"
        '
        'LabelControl84
        '
        Me.LabelControl84.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl84.Location = New System.Drawing.Point(9, 64)
        Me.LabelControl84.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl84.Name = "LabelControl84"
        Me.LabelControl84.Size = New System.Drawing.Size(260, 28)
        Me.LabelControl84.TabIndex = 14
        Me.LabelControl84.Tag = "412"
        Me.LabelControl84.Text = "wöchentlich / monatlich verschicken"
        '
        'StatisticsSendEmailTo
        '
        Me.StatisticsSendEmailTo.Location = New System.Drawing.Point(270, 31)
        Me.StatisticsSendEmailTo.Margin = New System.Windows.Forms.Padding(4)
        Me.StatisticsSendEmailTo.Name = "StatisticsSendEmailTo"
        Me.StatisticsSendEmailTo.Properties.Mask.EditMask = ".+@.+\..+"
        Me.StatisticsSendEmailTo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.StatisticsSendEmailTo.Size = New System.Drawing.Size(342, 22)
        Me.StatisticsSendEmailTo.TabIndex = 13
        '
        'LabelControl56
        '
        Me.LabelControl56.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl56.Location = New System.Drawing.Point(25, 41)
        Me.LabelControl56.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(220, 16)
        Me.LabelControl56.TabIndex = 1
        Me.LabelControl56.Tag = "330"
        Me.LabelControl56.Text = "Excel Exporte z.B. in Kassenbuch für"
        '
        'EmployeeGroup
        '
        Me.EmployeeGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.EmployeeGroup.AppearanceCaption.Options.UseFont = True
        Me.EmployeeGroup.Controls.Add(Me.CalculationMethodHolidays)
        Me.EmployeeGroup.Controls.Add(Me.LabelControl82)
        Me.EmployeeGroup.Controls.Add(Me.SVAG)
        Me.EmployeeGroup.Controls.Add(Me.LabelControl49)
        Me.EmployeeGroup.Controls.Add(Me.LabelControl50)
        Me.EmployeeGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.EmployeeGroup.Location = New System.Drawing.Point(0, 1296)
        Me.EmployeeGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.EmployeeGroup.Name = "EmployeeGroup"
        Me.EmployeeGroup.Size = New System.Drawing.Size(1391, 169)
        Me.EmployeeGroup.TabIndex = 4
        Me.EmployeeGroup.Tag = "326"
        Me.EmployeeGroup.Text = "Mitarbeiter / Löhne"
        '
        'CalculationMethodHolidays
        '
        Me.CalculationMethodHolidays.EditValue = 0
        Me.CalculationMethodHolidays.Location = New System.Drawing.Point(370, 72)
        Me.CalculationMethodHolidays.Margin = New System.Windows.Forms.Padding(4)
        Me.CalculationMethodHolidays.MenuManager = Me.RibbonControlSystem
        Me.CalculationMethodHolidays.Name = "CalculationMethodHolidays"
        Me.CalculationMethodHolidays.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CalculationMethodHolidays.Properties.Appearance.Options.UseBackColor = True
        Me.CalculationMethodHolidays.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Stundengenau"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Genauigkeit 1/2 Tag")})
        Me.CalculationMethodHolidays.Size = New System.Drawing.Size(429, 29)
        ToolTipTitleItem300.Text = "Berechnung der Urlaubstage"
        ToolTipItem300.LeftIndent = 6
        SuperToolTip300.Items.Add(ToolTipTitleItem300)
        SuperToolTip300.Items.Add(ToolTipItem300)
        Me.CalculationMethodHolidays.SuperTip = SuperToolTip300
        Me.CalculationMethodHolidays.TabIndex = 8
        '
        'LabelControl82
        '
        Me.LabelControl82.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl82.Location = New System.Drawing.Point(22, 72)
        Me.LabelControl82.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl82.Name = "LabelControl82"
        Me.LabelControl82.Size = New System.Drawing.Size(372, 28)
        Me.LabelControl82.TabIndex = 7
        Me.LabelControl82.Tag = "362"
        Me.LabelControl82.Text = "Berechnung der Urlaubstage mit Rundung auf 1/2 Tag"
        '
        'SVAG
        '
        Me.SVAG.Location = New System.Drawing.Point(370, 40)
        Me.SVAG.Margin = New System.Windows.Forms.Padding(4)
        Me.SVAG.Name = "SVAG"
        Me.SVAG.Properties.DisplayFormat.FormatString = "0.##"
        Me.SVAG.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SVAG.Properties.EditFormat.FormatString = "0.##"
        Me.SVAG.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SVAG.Size = New System.Drawing.Size(55, 22)
        Me.SVAG.TabIndex = 3
        '
        'LabelControl49
        '
        Me.LabelControl49.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl49.Location = New System.Drawing.Point(25, 44)
        Me.LabelControl49.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(291, 16)
        Me.LabelControl49.TabIndex = 1
        Me.LabelControl49.Tag = "327"
        Me.LabelControl49.Text = "Arbeitgeberanteil bei der Sozialversicherung ca."
        '
        'LabelControl50
        '
        Me.LabelControl50.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl50.Location = New System.Drawing.Point(432, 44)
        Me.LabelControl50.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(109, 16)
        Me.LabelControl50.TabIndex = 4
        Me.LabelControl50.Tag = "328"
        Me.LabelControl50.Text = "% vom Bruttolohn"
        '
        'TurnoverGroup
        '
        Me.TurnoverGroup.Appearance.Options.UseBackColor = True
        Me.TurnoverGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TurnoverGroup.AppearanceCaption.Options.UseFont = True
        Me.TurnoverGroup.Controls.Add(Me.DefaultDashboardLogoutPanel)
        Me.TurnoverGroup.Controls.Add(Me.DefaultDashboardLogin)
        Me.TurnoverGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.TurnoverGroup.Location = New System.Drawing.Point(0, 1148)
    End Sub

End Class
