''' <summary>
''' Serves as a companion palette to Form1 for writing batch scripts. ListBox1 holds keywords,
''' operators and command names. Selecting an entry puts a short description of it into Label1, and
''' double-clicking it writes a snippet for that entry into Form1.TextBox1, at the caret or over the
''' current selection. Both handlers key on the exact item text, so the designer's list, the
''' description chain and the insertion chain must spell each entry the same way. Clicks on the form
''' surface, the group box, both labels and the picture box, and the form itself gaining focus, all
''' hand focus back to Form1, so typing keeps going to the editor while this window stays open.
''' </summary>
Public Class Form2
    Dim clrSelectedText As Color = Color.Red
    Dim clrHighlight As Color = Color.Yellow

    ''' <summary>
    ''' Clicking empty space on the form only returns focus to the editor form, so the palette does
    ''' not keep keyboard input after a stray click.
    ''' </summary>
    Private Sub Form2_Click(sender As Object, e As EventArgs) Handles MyBase.Click
        Form1.Focus()
    End Sub

    ''' <summary>
    ''' Whenever the form itself receives focus, it is passed straight back to Form1. Form1 here is
    ''' the project's default instance of that form, the same one whose TextBox1 the double-click
    ''' handler writes into.
    ''' </summary>
    Private Sub Form2_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        Form1.Focus()
    End Sub

    ''' <summary>
    ''' Reads My.Settings.color_back and color_text each time Load runs and copies them onto the
    ''' list, so the list shows whatever colours are saved at that moment.
    ''' </summary>
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox1.BackColor = My.Settings.color_back
        ListBox1.ForeColor = My.Settings.color_text
    End Sub

    Private Sub Form2_Move(sender As Object, e As EventArgs) Handles MyBase.Move

    End Sub

    ''' <summary>
    ''' Turns the double-clicked entry into text for the script. Assigning TextBox.SelectedText
    ''' replaces whatever is selected in Form1.TextBox1, or inserts at the caret if nothing is
    ''' selected, and leaves the caret after the new text, so successive double clicks build a line
    ''' from left to right. Each branch decides only what is written. Keywords and operators that
    ''' take an argument get a trailing space, the SET forms get a variable prefix and a line break,
    ''' and the arithmetic symbols are translated. Every other entry falls to Else and becomes a
    ''' complete line.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        ' The separator row, or no selection at all, inserts nothing, but Form1.Focus below still
        ' runs. This string must stay identical to the separator item in the designer list.
        ' Otherwise a double click on it falls to the Else branch and inserts the dashes as a line.
        If ListBox1.SelectedItem = "---------------------------" Or ListBox1.SelectedItem Is Nothing Then

        ElseIf ListBox1.SelectedItem = "%%" Then
            ' %% does not insert itself. It writes %VAR%, whose name matches the SET VAR= template
            ' below, so the two snippets work as a pair. Double-clicking SET, typing 5, then
            ' double-clicking ECHO and %% gives a line SET VAR=5 followed by ECHO %VAR%. No space
            ' or line break follows, so the reference can sit inside an ECHO or IF expression.
            Form1.TextBox1.SelectedText = "%VAR%"
        ElseIf ListBox1.SelectedItem = "ECHO" Then
            ' ECHO ends with a space and no line break, because the message to show is typed on
            ' the same line after it.
            Form1.TextBox1.SelectedText = ListBox1.SelectedItem & " "

        ElseIf ListBox1.SelectedItem = "SET" Then
            ' SET writes a ready-made assignment with the placeholder name VAR and then a line
            ' break: 'SET VAR=' plus CRLF, 10 characters in all. The caret lands on the next line,
            ' so the value has to be typed by moving back before the line break.
            Form1.TextBox1.SelectedText = "SET VAR=" & vbCrLf

        ElseIf ListBox1.SelectedItem = "SET /A" Then
            ' SET /A uses the name ANSWER rather than VAR. With the caret at the end of an empty
            ' box, the text becomes 'SET /A ANSWER=' plus CRLF, 16 characters. Arithmetic such as
            ' 5*3, built with the x entry, then has to be typed after the equals sign, before the
            ' line break.
            Form1.TextBox1.SelectedText = "SET /A ANSWER=" & vbCrLf

        ElseIf ListBox1.SelectedItem = "SET /P" Then
            ' SET /P shares the ANSWER name with SET /A. A script built only from these templates
            ' therefore uses one variable for both prompted input and arithmetic results unless
            ' the user renames it.
            Form1.TextBox1.SelectedText = "SET /P ANSWER=" & vbCrLf

        ElseIf ListBox1.SelectedItem = "@" Then
            ' The @ prefix gets a trailing space like the keyword entries. Its description is set
            ' to blank in the selection handler.
            Form1.TextBox1.SelectedText = ListBox1.SelectedItem & " "


        ElseIf ListBox1.SelectedItem = "=" Then
            ' = and == are written with a following space but, unlike the Else entries, with no
            ' line break, because they sit in the middle of a SET or IF line.
            Form1.TextBox1.SelectedText = ListBox1.SelectedItem & " "

        ElseIf ListBox1.SelectedItem = "==" Then
            ' == keeps the same trailing-space rule as =. Double-clicking IF, %% and == in that
            ' order produces 'IF %VAR%== ', with the right-hand operand still to be typed.
            Form1.TextBox1.SelectedText = ListBox1.SelectedItem & " "

        ElseIf ListBox1.SelectedItem = "IF" Then
            ' IF only opens a condition, so it inserts 'IF ' and leaves the rest of the line, the
            ' comparison and the command, to later entries or typing.
            Form1.TextBox1.SelectedText = ListBox1.SelectedItem & " "

        ElseIf ListBox1.SelectedItem = ":" Then
            ' The label colon is inserted bare, with neither space nor break, so the label name
            ' typed next is attached directly to it.
            Form1.TextBox1.SelectedText = ListBox1.SelectedItem

        ElseIf ListBox1.SelectedItem = "COLOR" Then
            ' COLOR takes its attribute argument on the same line, hence the space and no break.
            Form1.TextBox1.SelectedText = ListBox1.SelectedItem & " "

        ElseIf ListBox1.SelectedItem = "EQU" Then
            ' EQU, NEQ, LSS, LEQ, GTR and GEQ each get their own branch with the same result: the
            ' item text plus one space. An operator added to the list without a branch here would
            ' fall to Else and end with a line break, splitting the IF line in two.
            Form1.TextBox1.SelectedText = ListBox1.SelectedItem & " "

        ElseIf ListBox1.SelectedItem = "NEQ" Then
            Form1.TextBox1.SelectedText = ListBox1.SelectedItem & " "

        ElseIf ListBox1.SelectedItem = "LSS" Then
            Form1.TextBox1.SelectedText = ListBox1.SelectedItem & " "

        ElseIf ListBox1.SelectedItem = "LEQ" Then
            Form1.TextBox1.SelectedText = ListBox1.SelectedItem & " "

        ElseIf ListBox1.SelectedItem = "GTR" Then
            Form1.TextBox1.SelectedText = ListBox1.SelectedItem & " "

        ElseIf ListBox1.SelectedItem = "GEQ" Then
            Form1.TextBox1.SelectedText = ListBox1.SelectedItem & " "


        ElseIf ListBox1.SelectedItem = "+" Then
            ' The arithmetic entries insert a single character with no space or break, so an
            ' expression such as 5+3 stays unbroken after SET /A ANSWER=.
            Form1.TextBox1.SelectedText = "+"
        ElseIf ListBox1.SelectedItem = "-" Then
            Form1.TextBox1.SelectedText = "-"
        ElseIf ListBox1.SelectedItem = "x" Then
            ' The list shows x for multiplication, but the script needs the asterisk, so this
            ' branch writes * instead of the item text. With 4 typed before and 2 typed after, the
            ' line reads SET /A ANSWER=4*2.
            Form1.TextBox1.SelectedText = "*"


        ElseIf ListBox1.SelectedItem = "÷" Then
            ' Likewise, the division sign shown in the list is written as a forward slash, the
            ' operator SET /A evaluates, so the ÷ character itself never reaches the text box.
            Form1.TextBox1.SelectedText = "/"
        Else
            ' Every entry without its own branch, including @ECHO OFF, CLS, PAUSE and all the
            ' command names, is written as the item text followed by CRLF. The & operator turns
            ' the selected object into its text before the break is appended. For example, with
            ' the caret after a CLS line, selecting ECHO. appends 'ECHO.' and another CRLF, so
            ' each such command sits on its own line and the caret is ready for the next.
            Form1.TextBox1.SelectedText = ListBox1.SelectedItem & vbCrLf


        End If
        ' Focus goes back to Form1 after every double click, including when nothing was inserted,
        ' so the user can keep typing in the editor without clicking it first.
        Form1.Focus()
    End Sub

    ''' <summary>
    ''' Shows a one-line explanation of the newly selected entry in Label1. The tests are separate
    ''' If blocks rather than an ElseIf chain, so every comparison runs on each selection change.
    ''' Each tested string appears only once, so at most one block assigns the label. An entry with
    ''' no matching block, or a cleared selection, leaves Label1 holding the previous description.
    ''' The list does not redirect focus on a single click, so arrow keys can move through the
    ''' entries and update this label. A click that changes the selection fires this event before a
    ''' double click inserts anything.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' @ECHO ON and @ECHO OFF are separate entries with their own texts. Both fall to the Else
        ' branch of the double-click handler and are inserted as whole lines.
        If ListBox1.SelectedItem = "@ECHO ON" Then
            Label1.Text = "Displays everything on the screen. (Dirty)"
        End If
        If ListBox1.SelectedItem = "@ECHO OFF" Then
            Label1.Text = "Displays only what you echo on the screen. (Clean)"
        End If
        ' These six comparison descriptions pair with the six ElseIf branches that insert the same
        ' words with a trailing space, so adding another operator means touching both handlers.
        If ListBox1.SelectedItem = "EQU" Then
            Label1.Text = "Equal to"
        End If
        If ListBox1.SelectedItem = "NEQ" Then
            Label1.Text = "Not Equal to"
        End If
        If ListBox1.SelectedItem = "LSS" Then
            Label1.Text = "Less than"
        End If
        If ListBox1.SelectedItem = "LEQ" Then
            Label1.Text = "Less than OR equal to"
        End If
        If ListBox1.SelectedItem = "GTR" Then
            Label1.Text = "Greater than"
        End If
        If ListBox1.SelectedItem = "GEQ" Then
            Label1.Text = "Greater than OR equal to"
        End If
        If ListBox1.SelectedItem = "CLS" Then
            Label1.Text = "Clears the screen."
        End If
        If ListBox1.SelectedItem = "ECHO" Then
            Label1.Text = "Display message on the screen."
        End If
        ' ECHO. and ECHO are distinct entries because the trailing dot makes the strings differ.
        ' Each gets its own description, and ECHO. goes through the Else branch as a whole line
        ' while ECHO gets a trailing space.
        If ListBox1.SelectedItem = "ECHO." Then
            Label1.Text = "Inserts new line. (Carriage Return)"
        End If
        If ListBox1.SelectedItem = "PAUSE" Then
            Label1.Text = "Suspend processing of a batch file and display a message."
        End If
        ' PAUSE > NUL contains spaces and a redirection and is matched as one whole item string,
        ' so the list item must contain exactly these characters.
        If ListBox1.SelectedItem = "PAUSE > NUL" Then
            Label1.Text = "Suspend processing of a batch file without a message."
        End If
        If ListBox1.SelectedItem = "IF" Then
            Label1.Text = "Conditionally perform a command."
        End If
        If ListBox1.SelectedItem = "SET" Then
            Label1.Text = "Set a variable."
        End If
        ' The template the double-click handler writes for this entry is only 'SET /A ANSWER=', so
        ' the operands mentioned in this description are left for the user to type.
        If ListBox1.SelectedItem = "SET /A" Then
            Label1.Text = "Set mathmateical result of 2 variables."
        End If
        If ListBox1.SelectedItem = "SET /P" Then
            Label1.Text = "Set user's input as variable."
        End If
        ' The description names a variable, while the double-click handler writes %VAR% for this
        ' entry, so the label text and the inserted text differ here.
        If ListBox1.SelectedItem = "%%" Then
            Label1.Text = "Variable"
        End If
        If ListBox1.SelectedItem = ":" Then
            Label1.Text = "Create Label"
        End If
        ' @ and the separator row below clear the label rather than leaving the previous entry's
        ' description showing, because neither has an explanation of its own.
        If ListBox1.SelectedItem = "@" Then
            Label1.Text = ""
        End If
        If ListBox1.SelectedItem = "+" Then
            Label1.Text = "Add"
        End If
        If ListBox1.SelectedItem = "-" Then
            Label1.Text = "Subtract"
        End If
        If ListBox1.SelectedItem = "x" Then
            Label1.Text = "Multiply"
        End If
        If ListBox1.SelectedItem = "÷" Then
            Label1.Text = "Divide"
        End If
        If ListBox1.SelectedItem = "=" Then
            Label1.Text = "Set what variable is equal to"
        End If
        If ListBox1.SelectedItem = "==" Then
            Label1.Text = "If variable is X"
        End If
        If ListBox1.SelectedItem = "COLOR" Then
            Label1.Text = "Set Colors"
        End If
        ' The separator string here must match the one tested in the double-click handler and the
        ' designer item. Otherwise, selecting the divider would keep the description of whatever
        ' was selected before.
        If ListBox1.SelectedItem = "---------------------------" Then
            Label1.Text = ""
        End If

        ' From here on, the entries are command names, and none of them has a branch in the
        ' double-click handler. Each one is therefore inserted as its name followed by a line
        ' break: ATTRIB becomes 'ATTRIB' plus CRLF, 8 characters.
        If ListBox1.SelectedItem = "ACINIUPD" Then
            Label1.Text = "Modify INI files (TS only)"
        End If
        If ListBox1.SelectedItem = "ANSI.SYS" Then
            Label1.Text = "Text attributes, cursor & keyboard manipulation"
        End If
        If ListBox1.SelectedItem = "APPEND" Then
            Label1.Text = "Allows programs to open data files in specified directories as if they were in the current directory (DOS)"
        End If
        If ListBox1.SelectedItem = "ARP" Then
            Label1.Text = "Display or modify IP-to-Physical address translation tables used by ARP"
        End If
        If ListBox1.SelectedItem = "ASSOC" Then
            Label1.Text = "Associate a file extension with a file type, or list all associations"
        End If
        If ListBox1.SelectedItem = "AT" Then
            Label1.Text = "Command line scheduler"
        End If
        If ListBox1.SelectedItem = "ATTRIB" Then
            Label1.Text = "List & manipulate file attributes"
        End If
        If ListBox1.SelectedItem = "AUTOFAIL" Then
            Label1.Text = "Suppress network connection error messages at startup"
        End If
        If ListBox1.SelectedItem = "BACKUP" Then
            Label1.Text = "Backup files to floppy disks (requires RESTORE from the exact same DOS version)"
        End If
        If ListBox1.SelectedItem = "BASICA" Then
            Label1.Text = "Basic interpreter for IBM PC-DOS"
        End If
        If ListBox1.SelectedItem = "BCEDIT" Then
            Label1.Text = "Sets properties in boot database to control boot loading (Windows 7)"
        End If
        If ListBox1.SelectedItem = "BOOTCFG" Then
            Label1.Text = "Edit Windows boot settings in BOOT.INI (XP)"
        End If
        If ListBox1.SelectedItem = "BREAK" Then
            Label1.Text = "Enable/disable extended Ctrl+C checking (16-bits)"
        End If
        If ListBox1.SelectedItem = "CACLS" Then
            Label1.Text = "Read and set file access permissions"
        End If
        If ListBox1.SelectedItem = "CALL" Then
            Label1.Text = "Run a batch file from within another batch file"
        End If
        ' CD and CHDIR, like MD/MKDIR, RD/RMDIR and REN/RENAME, are separate entries whose texts
        ' point at each other. Editing the wording of one entry in a pair does not update its
        ' partner.
        If ListBox1.SelectedItem = "CD" Then
            Label1.Text = "Show or change the current directory (same as CHDIR)"
        End If
        If ListBox1.SelectedItem = "CDBURN" Then
            Label1.Text = "Write ISO images to CD (Windows Server 2003 Resource Kit tool)"
        End If
        If ListBox1.SelectedItem = "CERTREQ" Then
            Label1.Text = "Request certificates from a certification authority (Windows Server 2003)"
        End If
        If ListBox1.SelectedItem = "CERTUTIL" Then
            Label1.Text = "Manage certificates (Windows Server 2003)"
        End If
        If ListBox1.SelectedItem = "CHANGE" Then
            Label1.Text = "Change TS port mappings, install mode, or enable/disable TS logon"
        End If
        If ListBox1.SelectedItem = "CHCP" Then
            Label1.Text = "Display or set the active Code Page"
        End If
        If ListBox1.SelectedItem = "CHDIR" Then
            Label1.Text = "Show or change the current directory (same as CD)"
        End If
        If ListBox1.SelectedItem = "CHGLOGON" Then
            Label1.Text = "Enable/disable TS logon"
        End If
        If ListBox1.SelectedItem = "CHGPORT" Then
            Label1.Text = "Change TS port mappings"
        End If
        If ListBox1.SelectedItem = "CHGUSR" Then
            Label1.Text = "Change TS install mode"
        End If
        If ListBox1.SelectedItem = "CHKDSK" Then
            Label1.Text = "Check a disk for file system errors or bad sectors"
        End If
        If ListBox1.SelectedItem = "CHKNTFS" Then
            Label1.Text = "Display or modify the checking of disk at boot time"
        End If
        If ListBox1.SelectedItem = "CHOICE" Then
            Label1.Text = "Prompt user for to choose option from list of choices"
        End If
        If ListBox1.SelectedItem = "CIPHER" Then
            Label1.Text = "Display or alter the encryption of directories [files] on NTFS partitions"
        End If
        If ListBox1.SelectedItem = "CLEANMGR" Then
            Label1.Text = "Automate cleanup of temporary files, IE cache, downloaded files & recycle bin (XP)"
        End If
        If ListBox1.SelectedItem = "CMD.EXE" Then
            Label1.Text = "Command interpreter (32-bits)"
        End If
        If ListBox1.SelectedItem = "CMDKEY" Then
            Label1.Text = "Manage stored user names and passwords (Windows Server 2003 and later)"
        End If
        If ListBox1.SelectedItem = "COMMAND.COM" Then
            Label1.Text = "Command interpreter (16-bits)"
        End If
        If ListBox1.SelectedItem = "COMP" Then
            Label1.Text = "Compare files"
        End If
        If ListBox1.SelectedItem = "COMPACT" Then
            Label1.Text = "Display or modify file compression on NTFS partitions"
        End If
        ' %COMSPEC% keeps its percent signs in the key. It is inserted by the Else branch as
        ' '%COMSPEC%' plus a line break, not through the %% branch, which matches only the
        ' two-character string.
        If ListBox1.SelectedItem = "%COMSPEC%" Then
            Label1.Text = "Command interpreter specification in master environment"
        End If
        If ListBox1.SelectedItem = "CONTROL" Then
            Label1.Text = "Start Control Panel or a Control Panel applet"
        End If
        If ListBox1.SelectedItem = "CONVERT" Then
            Label1.Text = "Convert a FAT volume to NTFS"
        End If
        If ListBox1.SelectedItem = "COPY" Then
            Label1.Text = "Copy files"
        End If
        If ListBox1.SelectedItem = "CPROFILE" Then
            Label1.Text = "Clean profiles of wasted space (Windows Server 2003)"
        End If
        If ListBox1.SelectedItem = "CSCRIPT" Then
            Label1.Text = "Console mode interpreter for VBScript/JScript"
        End If
        If ListBox1.SelectedItem = "CSVDE" Then
            Label1.Text = "Import/export data from Active Directory in CSV format"
        End If
        If ListBox1.SelectedItem = "CTTY" Then
            Label1.Text = "Redirect all input and output to a file or (serial, parallel or null) device"
        End If
        If ListBox1.SelectedItem = "DATE" Then
            Label1.Text = "Display & manipulate system date"
        End If
        If ListBox1.SelectedItem = "DEBUG" Then
            Label1.Text = "Debugger & assembler"
        End If
        If ListBox1.SelectedItem = "DEFRAG" Then
            Label1.Text = "Locate and consolidate fragmented boot files, data files, and folders on local volumes"
        End If
        If ListBox1.SelectedItem = "DEL" Then
            Label1.Text = "Delete one or more files"
        End If
        If ListBox1.SelectedItem = "DELTREE" Then
            Label1.Text = "Delete an entire folder including files and subfolders"
        End If
        If ListBox1.SelectedItem = "DEVCON" Then
            Label1.Text = "Command line Device Manager"
        End If
        If ListBox1.SelectedItem = "DHCPLOC" Then
            Label1.Text = "Discover rogue DHCP servers"
        End If
        If ListBox1.SelectedItem = "DIANTZ" Then
            Label1.Text = "Compress and add files to new or existing .CAB files(equivalent of MAKECAB)"
        End If
        If ListBox1.SelectedItem = "DIR" Then
            Label1.Text = "List files & directories"
        End If
        If ListBox1.SelectedItem = "DISKCOMP" Then
            Label1.Text = "Compare two floppy disks on a track by track basis"
        End If
        If ListBox1.SelectedItem = "DISKCOPY" Then
            Label1.Text = "Copy a floppy disks on a track by track basis"
        End If
        If ListBox1.SelectedItem = "DISKPART" Then
            Label1.Text = "Manipulate harddisk partitions and logical drives"
        End If
        If ListBox1.SelectedItem = "DOSKEY" Then
            Label1.Text = "Edit or recall command lines, or create command line macros"
        End If
        If ListBox1.SelectedItem = "DPATH" Then
            Label1.Text = "Allows programs to open data files in specified directories as if they were in the current directory (Windows 7, OS/2)"
        End If
        If ListBox1.SelectedItem = "DRIVERQUERY" Then
            Label1.Text = "List installed drivers (Windows XP)"
        End If
        If ListBox1.SelectedItem = "DSADD" Then
            Label1.Text = "Add objects to (active) directory"
        End If
        If ListBox1.SelectedItem = "DSGET" Then
            Label1.Text = "Display (active) directory object properties"
        End If
        If ListBox1.SelectedItem = "DSMOD" Then
            Label1.Text = "Modify objects in (active) directory"
        End If
        If ListBox1.SelectedItem = "DSMOVE" Then
            Label1.Text = "Move or rename objects in (active) directory"
        End If
        If ListBox1.SelectedItem = "DSQUERY" Then
            Label1.Text = "Query (active) directory"
        End If
        If ListBox1.SelectedItem = "DSRM" Then
            Label1.Text = "Remove object from (active) directory"
        End If
        If ListBox1.SelectedItem = "DVDBURN" Then
            Label1.Text = "Write ISO images to DVD (Windows Server 2003 Resource Kit tool)"
        End If
        If ListBox1.SelectedItem = "EDIT" Then
            Label1.Text = "Text editor in MS-DOS 5+ (requires QBASIC)"
        End If
        If ListBox1.SelectedItem = "EDLIN" Then
            Label1.Text = "Line editor in MS-DOS 4-"
        End If
        If ListBox1.SelectedItem = "ENDLOCAL" Then
            Label1.Text = "Terminate local environment"
        End If
        If ListBox1.SelectedItem = "EPAL" Then
            Label1.Text = "Elevated Priviliges Application Launcher"
        End If
        If ListBox1.SelectedItem = "ERASE" Then
            Label1.Text = "Delete one or more files"
        End If
        If ListBox1.SelectedItem = "EVENTCREATE" Then
            Label1.Text = "Write an event in one of the event logs"
        End If
        ' Entries with file extensions, such as EVENTQUERY.VBS here and the printer scripts
        ' further down, are matched with the extension included, so the list item must carry it
        ' too.
        If ListBox1.SelectedItem = "EVENTQUERY.VBS" Then
            Label1.Text = "List events and event properties"
        End If
        If ListBox1.SelectedItem = "EVENTTRIGGERS" Then
            Label1.Text = "Display and configure 'Event Triggers' that monitor and act upon the occurrence of NT Log Events of given criteria"
        End If
        If ListBox1.SelectedItem = "EXIT" Then
            Label1.Text = "Terminate a batch file or command prompt"
        End If
        If ListBox1.SelectedItem = "EXPAND" Then
            Label1.Text = "Expand compressed files or folders on NTFS volumes"
        End If
        If ListBox1.SelectedItem = "EXPLORER" Then
            Label1.Text = "Open a folder in an Explorer window"
        End If
        If ListBox1.SelectedItem = "EXTRACT" Then
            Label1.Text = "Extract compressed files"
        End If
        If ListBox1.SelectedItem = "EXE2BIN" Then
            Label1.Text = "Convert .EXE files to binary format (DOS)"
        End If
        If ListBox1.SelectedItem = "FASTOPEN" Then
            Label1.Text = "Open DOS programs faster by memorizing their locations on disk (DOS)"
        End If
        If ListBox1.SelectedItem = "FC" Then
            Label1.Text = "Compare files"
        End If
        If ListBox1.SelectedItem = "FDISK" Then
            Label1.Text = "Manipulate harddisk partitions and logical drives"
        End If
        If ListBox1.SelectedItem = "FILEVER" Then
            Label1.Text = "Display a program file's version"
        End If
        If ListBox1.SelectedItem = "FIND" Then
            Label1.Text = "Search files or standard output"
        End If
        If ListBox1.SelectedItem = "FINDRAMD" Then
            Label1.Text = "Find the RAM drive letter"
        End If
        If ListBox1.SelectedItem = "FINDSTR" Then
            Label1.Text = "Search files or standard output with advanced options"
        End If
        ' FOR is inserted by the Else branch as a whole line with no trailing space, even though
        ' its loop clause goes on the same line. The same holds for GOTO, CALL and the other
        ' commands that take arguments, so the caret has to be moved back before the break to add
        ' them.
        If ListBox1.SelectedItem = "FOR" Then
            Label1.Text = "Loop through a set of files or variables"
        End If
        If ListBox1.SelectedItem = "FORCEDOS" Then
            Label1.Text = "Force XP to start the specified program in the MS-DOS subsystem"
        End If
        If ListBox1.SelectedItem = "FORFILES" Then
            Label1.Text = "Selects and executes a command on a file or set of files"
        End If
        If ListBox1.SelectedItem = "FORMAT" Then
            Label1.Text = "Format disks (intialize file system)"
        End If
        If ListBox1.SelectedItem = "FSUTIL" Then
            Label1.Text = "Manage FAT and NTFS file systems (XP)"
        End If
        If ListBox1.SelectedItem = "FTP" Then
            Label1.Text = "File Transfer Protocol client"
        End If
        If ListBox1.SelectedItem = "FTYPE" Then
            Label1.Text = "Display or define the 'Open' command for a file type"
        End If
        If ListBox1.SelectedItem = "GETMAC" Then
            Label1.Text = "Display MAC address for local or remote network adapters (XP and later)"
        End If
        If ListBox1.SelectedItem = "GETTYPE" Then
            Label1.Text = "Queries the OS type, version or SP and returns it as an errorlevel (Resource Kit tool)"
        End If
        If ListBox1.SelectedItem = "GOTO" Then
            Label1.Text = "Jump to a label or subroutine"
        End If
        If ListBox1.SelectedItem = "GPRESULT" Then
            Label1.Text = "Display the Group Policy settings applied to a user and computer (RSoP)"
        End If
        If ListBox1.SelectedItem = "GRAFTABL" Then
            Label1.Text = "Enable display of extended character set in graphics mode"
        End If
        If ListBox1.SelectedItem = "GWBASIC" Then
            Label1.Text = "Basic interpreter for MS-DOS up to version 4"
        End If
        If ListBox1.SelectedItem = "HELP" Then
            Label1.Text = "Display help text for a command"
        End If
        If ListBox1.SelectedItem = "ICACLS" Then
            Label1.Text = "Display, modify, backup, or restore ACLs for files and directories (Windows 7)"
        End If
        If ListBox1.SelectedItem = "IEXPRESS" Then
            Label1.Text = "(Installation) script packager (XP)"
        End If
        If ListBox1.SelectedItem = "IFCONFIG" Then
            Label1.Text = "Configure network adapters"
        End If
        If ListBox1.SelectedItem = "INUSE" Then
            Label1.Text = "Replace locked files on the next reboot (Resource Kit tool)"
        End If
        If ListBox1.SelectedItem = "IPCONFIG" Then
            Label1.Text = "Configure network adapters"
        End If
        If ListBox1.SelectedItem = "JT" Then
            Label1.Text = "Command line scheduler for Windows 2000 and later (Resource Kit utility)"
        End If
        If ListBox1.SelectedItem = "LABEL" Then
            Label1.Text = "Show or set a disk's volume label"
        End If
        If ListBox1.SelectedItem = "LFNFOR" Then
            Label1.Text = "Tells the FOR command to use either '8.3' or long file names"
        End If
        If ListBox1.SelectedItem = "LH" Then
            Label1.Text = "Load TSRs in high memory (same as LOADHIGH)"
        End If
        If ListBox1.SelectedItem = "LOADHIGH" Then
            Label1.Text = "Load TSRs in high memory (same as LH)"
        End If
        If ListBox1.SelectedItem = "LOCK" Then
            Label1.Text = "Grant 16-bits DOS programs direct access to a disk"
        End If
        If ListBox1.SelectedItem = "LOGMAN" Then
            Label1.Text = "Command line Performance Monitor management tool"
        End If
        If ListBox1.SelectedItem = "LOGOFF" Then
            Label1.Text = "Logoff/terminate Windows TS sessions or (local) OS/2"
        End If
        If ListBox1.SelectedItem = "MAKECAB" Then
            Label1.Text = "Compress and add files to new or existing .CAB files (equivalent of DIANTZ)"
        End If
        If ListBox1.SelectedItem = "MD" Then
            Label1.Text = "Create a new (sub)directory (same as MKDIR)"
        End If
        If ListBox1.SelectedItem = "MEM" Then
            Label1.Text = "Check memory usage (MS-DOS and 16-bits sessions only)"
        End If
        If ListBox1.SelectedItem = "MKDIR" Then
            Label1.Text = "Create a new (sub)directory (same as MD)"
        End If
        If ListBox1.SelectedItem = "MKLINK" Then
            Label1.Text = "Create a symbolic link"
        End If
        If ListBox1.SelectedItem = "MODE" Then
            Label1.Text = "Configures system devices"
        End If
        If ListBox1.SelectedItem = "MORE" Then
            Label1.Text = "Displays output one screen at a time"
        End If
        If ListBox1.SelectedItem = "MOUNTVOL" Then
            Label1.Text = "Create, delete or list volume mount points (XP)"
        End If
        If ListBox1.SelectedItem = "MOVE" Then
            Label1.Text = "Move or rename files or folders"
        End If
        If ListBox1.SelectedItem = "MSD" Then
            Label1.Text = "Query for basic system configuration information (MS-DOS 6 & 7)"
        End If
        If ListBox1.SelectedItem = "MSG" Then
            Label1.Text = "Send a popup message to TS users/sessions"
        End If
        If ListBox1.SelectedItem = "MSIEXEC" Then
            Label1.Text = "nstall, modify, and perform operations on Windows Installer from the command line"
        End If
        If ListBox1.SelectedItem = "MSINFO32" Then
            Label1.Text = "Query for basic system configuration information (Windows 2000+)"
        End If
        If ListBox1.SelectedItem = "NBTSTAT" Then
            Label1.Text = "Display protocol statistics and current TCP/IP connections using NBT"
        End If
        If ListBox1.SelectedItem = "NET" Then
            Label1.Text = "Command line NetBIOS tool"
        End If
        If ListBox1.SelectedItem = "NETDOM" Then
            Label1.Text = "Manage domains and trust relationships (join computers to a domain, rename computers, and more)"
        End If
        If ListBox1.SelectedItem = "NETSH" Then
            Label1.Text = "Command line network configuration tool for Windows XP and later"
        End If
        If ListBox1.SelectedItem = "NETSTAT" Then
            Label1.Text = "Display active TCP/IP connections and network protocol statistics"
        End If
        If ListBox1.SelectedItem = "NLTEST" Then
            Label1.Text = "Command line Netlogon management tool"
        End If
        If ListBox1.SelectedItem = "NOTEPAD" Then
            Label1.Text = "Text editor (GUI editing, command line & GUI printing)"
        End If
        If ListBox1.SelectedItem = "NSLOOKUP" Then
            Label1.Text = "Diagnose DNS infrastructure"
        End If
        If ListBox1.SelectedItem = "NTBACKUP" Then
            Label1.Text = "Backup files to any Windows supported media"
        End If
        If ListBox1.SelectedItem = "OCSETUP" Then
            Label1.Text = "Windows Optional Component Setup (Windows 7)"
        End If
        If ListBox1.SelectedItem = "ODBCCONF" Then
            Label1.Text = "MDAC ODBC configuration tool"
        End If
        If ListBox1.SelectedItem = "OPENFILES" Then
            Label1.Text = "List or disconnect open files and folders"
        End If
        If ListBox1.SelectedItem = "PATH" Then
            Label1.Text = "Display or change the program search path"
        End If
        If ListBox1.SelectedItem = "PATHPING" Then
            Label1.Text = "Extended PING utility"
        End If
        If ListBox1.SelectedItem = "PENTNT" Then
            Label1.Text = "Detects floating point division error (if present) in the Pentium chip, disables floating point hardware, and turns on floating point emulation"
        End If
        If ListBox1.SelectedItem = "PING" Then
            Label1.Text = "Check the TCP/IP connection to a remote IP address"
        End If
        If ListBox1.SelectedItem = "PING6" Then
            Label1.Text = "IPv6 version of PING"
        End If
        If ListBox1.SelectedItem = "PKGMGR" Then
            Label1.Text = "Command line package manager"
        End If
        If ListBox1.SelectedItem = "POPD" Then
            Label1.Text = "Move back to the last directory that was 'pushed' on the stack by PUSHD"
        End If
        If ListBox1.SelectedItem = "POWERCFG" Then
            Label1.Text = "Configure power management (Windows Server 2003)"
        End If
        If ListBox1.SelectedItem = "PRINT" Then
            Label1.Text = "Print a text file"
        End If
        If ListBox1.SelectedItem = "PRINTUI.EXE" Then
            Label1.Text = "Shorthand command for RUNDLL32 PRINTUI.DLL,PrintUIEntry (Windows 7)"
        End If
        ' This description is the only one with a tab appended, so Label1 receives the visible
        ' words plus one trailing tab character.
        If ListBox1.SelectedItem = "PRNCFG.VBS" Then
            Label1.Text = "Configure or display printer configuration information" & vbTab
        End If
        If ListBox1.SelectedItem = "PRNDRVR.VBS" Then
            Label1.Text = "Add, delete, or list printer drivers"
        End If
        If ListBox1.SelectedItem = "PRNJOBS.VBS" Then
            Label1.Text = "Pause, resume, cancel, or list print jobs"
        End If
        If ListBox1.SelectedItem = "PRNMNGR.VBS" Then
            Label1.Text = "Add, delete, or lists printers or printer connections; set or display default printer"
        End If
        If ListBox1.SelectedItem = "PRNPORT.VBS" Then
            Label1.Text = "Create, delete, or lists standard TCP/IP printer ports; display or change port configuration"
        End If
        If ListBox1.SelectedItem = "PRNQCTL.VBS" Then
            Label1.Text = "Print a test page; pause or resume a printer; clear a printer queue"
        End If
        If ListBox1.SelectedItem = "PROMPT" Then
            Label1.Text = "Configure the DOS prompt string"
        End If
        If ListBox1.SelectedItem = "PUBPRN.VBS" Then
            Label1.Text = "Publish a printer in Active Directory"
        End If
        If ListBox1.SelectedItem = "PUSHD" Then
            Label1.Text = "Move to a new directory, 'pushing' the current directory on the stack"
        End If
        If ListBox1.SelectedItem = "QAPPSRV" Then
            Label1.Text = "Query available TS application servers"
        End If
        If ListBox1.SelectedItem = "QBASIC" Then
            Label1.Text = "Basic interpreter for MS-DOS 5+"
        End If
        If ListBox1.SelectedItem = "QCHAIN" Then
            Label1.Text = "Install multiple hotfixes with only a single reboot"
        End If
        If ListBox1.SelectedItem = "QFARM" Then
            Label1.Text = "Query local TS farm"
        End If
        If ListBox1.SelectedItem = "QPROCESS" Then
            Label1.Text = "Query TS servers for running processes"
        End If
        If ListBox1.SelectedItem = "QSERVER" Then
            Label1.Text = "Query available ICA-enabled TS servers"
        End If
        If ListBox1.SelectedItem = "QUERY" Then
            Label1.Text = "Query TS resources"
        End If
        If ListBox1.SelectedItem = "QUSER" Then
            Label1.Text = "Query logged on TS users"
        End If
        If ListBox1.SelectedItem = "QWINSTA" Then
            Label1.Text = "Query TS sessions"
        End If
        If ListBox1.SelectedItem = "RASDIAL" Then
            Label1.Text = "Use existing RAS/DUN connections"
        End If
        If ListBox1.SelectedItem = "RASPHONE" Then
            Label1.Text = "Manage RAS/DUN connections"
        End If
        If ListBox1.SelectedItem = "RD" Then
            Label1.Text = "Remove a (sub)directory (same as RMDIR)"
        End If
        If ListBox1.SelectedItem = "READLINE" Then
            Label1.Text = "Read a single line from standard output"
        End If
        If ListBox1.SelectedItem = "RECIMG" Then
            Label1.Text = "Configures the recovery image Windows uses to refresh your PC"
        End If
        If ListBox1.SelectedItem = "RECOVER" Then
            Label1.Text = "Recover readable information from a bad or defective disk (may sometimes destroy other files in the process)"
        End If
        If ListBox1.SelectedItem = "REG" Then
            Label1.Text = "Read and write the registry (W2K and later)"
        End If
        If ListBox1.SelectedItem = "REGEDIT" Then
            Label1.Text = "Read and write the registry (GUI as well as command line)"
        End If
        If ListBox1.SelectedItem = "REGEDIT32" Then
            Label1.Text = "Read and write the registry (includes setting access permissions)"
        End If
        If ListBox1.SelectedItem = "REGINI" Then
            Label1.Text = "Read and write the registry, including permissions (NT4 Resource Kit, native in XP)"
        End If
        If ListBox1.SelectedItem = "REGSVR32" Then
            Label1.Text = "Register .DLL & .OCX files as command components in the registry"
        End If
        ' REM is likewise written as REM plus CRLF, so the text of a comment has to be typed by
        ' moving the caret back before the line break.
        If ListBox1.SelectedItem = "REM" Then
            Label1.Text = "Insert comment line"
        End If
        If ListBox1.SelectedItem = "REN" Then
            Label1.Text = "Rename a file or folder (same as RENAME)"
        End If
        If ListBox1.SelectedItem = "RENAME" Then
            Label1.Text = "Rename a file or folder (same as REN)"
        End If
        If ListBox1.SelectedItem = "REPLACE" Then
            Label1.Text = "Copy only files that already exist in the target directory, or copy only files that don't exist yet"
        End If
        ' RESET SESSION contains a space and is compared as a whole, so the list item must include
        ' both words with exactly one space between them.
        If ListBox1.SelectedItem = "RESET SESSION" Then
            Label1.Text = "Reset TS session subsystem defaults"
        End If
        If ListBox1.SelectedItem = "RESTORE" Then
            Label1.Text = "Restore files backed up with BACKUP (from the exact same DOS version)"
        End If
        If ListBox1.SelectedItem = "RMDIR" Then
            Label1.Text = "Remove a (sub)directory (same as RD)"
        End If
        If ListBox1.SelectedItem = "ROBOCOPY" Then
            Label1.Text = "Copy directories, optionally including subdirectory trees and/or permissions, and optionally deleting removed files in the target directory (Resource Kit utility, native in Windows 7)"
        End If
        If ListBox1.SelectedItem = "ROUTE" Then
            Label1.Text = "Display and modify the entries in the local IP routing table"
        End If
        If ListBox1.SelectedItem = "RUNAS" Then
            Label1.Text = "Run a command with different credentials (will always prompt for a password; use CPAU if you need to make this unattended)"
        End If
        If ListBox1.SelectedItem = "RUNDLL" Then
            Label1.Text = "Command line wrapper for 16-bit DLL routines"
        End If
        If ListBox1.SelectedItem = "RUNDLL32" Then
            Label1.Text = "Command line wrapper for 32-bit DLL routines"
        End If
        If ListBox1.SelectedItem = "SC" Then
            Label1.Text = "Command line services managment (XP)"
        End If
        If ListBox1.SelectedItem = "SCHTASKS" Then
            Label1.Text = "Command line task scheduler (XP)"
        End If
        If ListBox1.SelectedItem = "SECEDIT" Then
            Label1.Text = "Configure and analyze system security by comparing your current configuration to a template (Windows 2000+)"
        End If
        If ListBox1.SelectedItem = "SETLOCAL" Then
            Label1.Text = "Start local environment"
        End If
        If ListBox1.SelectedItem = "SFC" Then
            Label1.Text = "Scans the integrity of all protected system files and replaces incorrect versions with correct ones."
        End If
        If ListBox1.SelectedItem = "SHADOW" Then
            Label1.Text = "Monitor or take over a TS session"
        End If
        If ListBox1.SelectedItem = "SHELL" Then
            Label1.Text = "Primary command interpreter specification in CONFIG.SYS"
        End If
        If ListBox1.SelectedItem = "SHIFT" Then
            Label1.Text = "Parse command line variables in batch files"
        End If
        If ListBox1.SelectedItem = "SHUTDOWN" Then
            Label1.Text = "Shutdown a computer (Resource Kit utility for NT 4 and 2000, native in XP and later)"
        End If
        If ListBox1.SelectedItem = "SORT" Then
            Label1.Text = "Read a file or standard input and return it sorted alphabetically"
        End If
        If ListBox1.SelectedItem = "START" Then
            Label1.Text = "Run a command in a separate process, or run a file with its default associated application"
        End If
        If ListBox1.SelectedItem = "SUBINACL" Then
            Label1.Text = "Display/modify ACEs for file and folder permissions, ownership and domain (Resource Kit utility)"
        End If
        If ListBox1.SelectedItem = "SUBST" Then
            Label1.Text = "Associate or disassociate a drive alias with a path"
        End If
        If ListBox1.SelectedItem = "SYSTEMINFO" Then
            Label1.Text = "Query for basic system configuration information"
        End If
        If ListBox1.SelectedItem = "TASKKILL" Then
            Label1.Text = "Kill an active process (XP)"
        End If
        If ListBox1.SelectedItem = "TASKLIST" Then
            Label1.Text = "List active processes (XP)"
        End If
        If ListBox1.SelectedItem = "TIME" Then
            Label1.Text = "Display & manipulate system time"
        End If
        If ListBox1.SelectedItem = "TITLE" Then
            Label1.Text = "Set the window title for the command prompt window"
        End If
        If ListBox1.SelectedItem = "TRACERT" Then
            Label1.Text = "Analyze the response times on the route to a remote IP address"
        End If
        If ListBox1.SelectedItem = "TRACERT6" Then
            Label1.Text = "IPv6 version of TRACERT"
        End If
        If ListBox1.SelectedItem = "TRACERTE" Then
            Label1.Text = "Analyze the response times on the route to a remote IP address (OS/2)"
        End If
        If ListBox1.SelectedItem = "TREE" Then
            Label1.Text = "'Graphically' display the folder structure of a drive or path"
        End If
        If ListBox1.SelectedItem = "TRUENAME" Then
            Label1.Text = "Display the real fully qualified path"
        End If
        If ListBox1.SelectedItem = "TSCON" Then
            Label1.Text = "Attach a TS user session to a terminal session"
        End If
        If ListBox1.SelectedItem = "TSDISCON" Then
            Label1.Text = "Disconnect a TS terminal session"
        End If
        If ListBox1.SelectedItem = "TSKILL" Then
            Label1.Text = "Terminate a process in a TS session"
        End If
        If ListBox1.SelectedItem = "TSPROF" Then
            Label1.Text = "Copy/update TS user configuration information"
        End If
        If ListBox1.SelectedItem = "TSSHUTDN" Then
            Label1.Text = "Shut down or reboot a TS server"
        End If
        If ListBox1.SelectedItem = "TYPE" Then
            Label1.Text = "Display text file content in console"
        End If
        If ListBox1.SelectedItem = "TZCHANGE" Then
            Label1.Text = "Configure/edit time zones"
        End If
        If ListBox1.SelectedItem = "UNLOCK" Then
            Label1.Text = "Revoke 16-bits direct disk access granted by the LOCK command"
        End If
        If ListBox1.SelectedItem = "VER" Then
            Label1.Text = "Display the OS version"
        End If
        If ListBox1.SelectedItem = "VERIFY" Then
            Label1.Text = "Enable/disable verification of disk write operations"
        End If
        If ListBox1.SelectedItem = "VHDMOUNT" Then
            Label1.Text = "Mount and access VHD files as virtual disk drives (part of Virtual Server 2005 R2 SP1)"
        End If
        If ListBox1.SelectedItem = "VOL" Then
            Label1.Text = "Display a disk's volume label"
        End If
        If ListBox1.SelectedItem = "WINMSD" Then
            Label1.Text = "Query for basic system configuration information (for Windows NT 4; in Windows 2000 WINMSD was replaced by MSINFO32)"
        End If
        If ListBox1.SelectedItem = "WINMSDP" Then
            Label1.Text = "Command line helper tool for WINMSD"
        End If
        If ListBox1.SelectedItem = "WMIC" Then
            Label1.Text = "Query & manipulate objects in WMI (XP Pro and later)"
        End If
        If ListBox1.SelectedItem = "WSCRIPT" Then
            Label1.Text = "GUI mode interpreter for VBScript/JScript"
        End If
        If ListBox1.SelectedItem = "WUPDMGR" Then
            Label1.Text = "Start Windows Update in Internet Explorer"
        End If
        If ListBox1.SelectedItem = "XCACLS" Then
            Label1.Text = "Read and set file access permissions (improved CACLS from the Resource Kits)"
        End If
        ' XCOPY is the last description. A command added to the list after it needs a new If block
        ' here to show any text, but needs nothing in the double-click handler, because the Else
        ' branch already inserts it as a line.
        If ListBox1.SelectedItem = "XCOPY" Then
            Label1.Text = "Copy files & directories with advanced options"
        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

    End Sub

    ''' <summary>
    ''' A click on the group box's own area returns focus to Form1, matching the form-level click
    ''' handler.
    ''' </summary>
    Private Sub GroupBox1_Click(sender As Object, e As EventArgs) Handles GroupBox1.Click
        Form1.Focus()
    End Sub

    ''' <summary>
    ''' Clicking the description label also hands focus back to Form1, so clicking while reading a
    ''' description does not leave the palette active.
    ''' </summary>
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Form1.Focus()
    End Sub

    ''' <summary>
    ''' Label2 follows the same focus redirect as Label1.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        Form1.Focus()
    End Sub

    ''' <summary>
    ''' The picture box follows the same rule as the other non-list controls handled in this form,
    ''' sending focus back to Form1 on click.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Form1.Focus()
    End Sub

End Class
