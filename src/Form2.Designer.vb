<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Items.AddRange(New Object() {"@ECHO ON", "@ECHO OFF", "CLS", "ECHO", "ECHO.", "PAUSE", "PAUSE > NUL", "IF", "SET", "SET /A", "SET /P", "%%", ":", "@", "+", "-", "x", "÷", "=", "==", "EQU", "NEQ", "LSS", "LEQ", "GTR", "GEQ", "COLOR", "---------------------------", "ACINIUPD", "ANSI.SYS", "APPEND", "ARP", "ASSOC", "AT", "ATTRIB", "AUTOFAIL", "BACKUP", "BASICA", "BCEDIT", "BOOTCFG", "BREAK", "CACLS", "CALL", "CD", "CDBURN", "CERTREQ", "CERTUTIL", "CHANGE", "CHCP", "CHDIR", "CHGLOGON", "CHGPORT", "CHGUSR", "CHKDSK", "CHKNTFS", "CHOICE", "CIPHER", "CLEANMGR", "CLS", "CMD.EXE", "CMDKEY", "COLOR", "COMMAND.COM", "COMP", "COMPACT", "%COMSPEC%", "CONTROL", "CONVERT", "COPY", "CPROFILE", "CSCRIPT", "CSVDE", "CTTY", "DATE", "DEBUG", "DEFRAG", "DEL", "DELTREE", "DEVCON", "DHCPLOC", "DIANTZ", "DIR", "DISKCOMP", "DISKCOPY", "DISKPART", "DOSKEY", "DPATH", "DRIVERQUERY", "DSADD", "DSGET", "DSMOD", "DSMOVE", "DSQUERY", "DSRM", "DVDBURN", "ECHO", "EDIT", "EDLIN", "ENDLOCAL", "EPAL", "ERASE", "EVENTCREATE", "EVENTQUERY.VBS", "EVENTTRIGGERS", "EXIT", "EXPAND", "EXPLORER", "EXTRACT", "EXE2BIN", "FASTOPEN", "FC", "FDISK", "FILEVER", "FIND", "FINDRAMD", "FINDSTR", "FOR", "FORCEDOS", "FORFILES", "FORMAT", "FSUTIL", "FTP", "FTYPE", "GETMAC", "GETTYPE", "GOTO", "GPRESULT", "GRAFTABL", "GWBASIC", "HELP", "ICACLS", "IEXPRESS", "IF", "IFCONFIG", "INUSE", "IPCONFIG", "JT", "LABEL", "LFNFOR", "LH", "LOADHIGH", "LOCK", "LOGMAN", "LOGOFF", "MAKECAB", "MD", "MEM", "MKDIR", "MKLINK", "MODE", "MORE", "MOUNTVOL", "MOVE", "MSD", "MSG", "MSIEXEC", "MSINFO32", "NBTSTAT", "NET", "NETDOM", "NETSH", "NETSTAT", "NLTEST", "NOTEPAD", "NSLOOKUP", "NTBACKUP", "OCSETUP", "ODBCCONF", "OPENFILES", "PATH", "PATHPING", "PAUSE", "PENTNT", "PING", "PING6", "PKGMGR", "POPD", "POWERCFG", "PRINT", "PRINTUI.EXE", "PRNCFG.VBS", "PRNDRVR.VBS", "PRNJOBS.VBS", "PRNMNGR.VBS", "PRNPORT.VBS", "PRNQCTL.VBS", "PROMPT", "PUBPRN.VBS", "PUSHD", "QAPPSRV", "QBASIC", "QCHAIN", "QFARM", "QPROCESS", "QSERVER", "QUERY", "QUSER", "QWINSTA", "RASDIAL", "RASPHONE", "RD", "READLINE", "RECIMG", "RECOVER", "REG", "REGEDIT", "REGEDIT32", "REGINI", "REGSVR32", "REM", "REN", "RENAME", "REPLACE", "RESET SESSION", "RESTORE", "RMDIR", "ROBOCOPY", "ROUTE", "RUNAS", "RUNDLL", "RUNDLL32", "SC", "SCHTASKS", "SECEDIT", "SET", "SETLOCAL", "SFC", "SHADOW", "SHELL", "SHIFT", "SHUTDOWN", "SORT", "START", "SUBINACL", "SUBST", "SYSTEMINFO", "TASKKILL", "TASKLIST", "TIME", "TITLE", "TRACERT", "TRACERT6", "TRACERTE", "TREE", "TRUENAME", "TSCON", "TSDISCON", "TSKILL", "TSPROF", "TSSHUTDN", "TYPE", "TZCHANGE", "UNLOCK", "VER", "VERIFY", "VHDMOUNT", "VOL", "WINMSD", "WINMSDP", "WMIC", "WSCRIPT", "WUPDMGR", "XCACLS", "XCOPY"})
        Me.ListBox1.Location = New System.Drawing.Point(2, 2)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(214, 284)
        Me.ListBox1.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 292)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(214, 111)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Description"
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 90)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select a syntax command for more info about it."
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(7, 402)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 28)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Double click a command to add it to the batch."
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.shield30
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(181, 398)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(218, 442)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Command Center"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
