''' <summary>
''' Main editor window. Timer1, Move and ResizeEnd keep Form2 beside it and Form3 below it. Form2's
''' visibility comes from the saved commandcenter setting.
''' </summary>
Public Class Form1

    'TASTY BATTER PRO
    Public Sub New()
        InitializeComponent()
        ' A new Form2 is made an MDI child, shown and docked to fill Panel1. It is a separate
        ' object from the default Form2 instance that the other handlers reach by the type name.
        IsMdiContainer = True
        Dim commandCenter As New Form2
        commandCenter.Owner = Me
        commandCenter.MdiParent = Me
        commandCenter.Show()
        Panel1.Controls.Add(commandCenter)
        commandCenter.Dock = DockStyle.Fill
        ' An MDI child's Show waits for its parent to be visible, so it is shown again then.
        AddHandler Shown, Sub() commandCenter.Show()
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        TextBox1.Clear()
        filenametx.Text = Nothing
        Me.Text = "Tasty Batter Pro"
    End Sub

    ''' <summary>
    ''' The dialog result is not checked. On cancel, FileName keeps its earlier value, which may be
    ''' a sample name set by the combo box. An empty or missing path throws into the empty catch and
    ''' leaves the editor unchanged.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            OpenFileDialog1.ShowDialog()
            Dim reader As System.IO.StreamReader
            reader = IO.File.OpenText(OpenFileDialog1.FileName)
            TextBox1.Text = reader.ReadToEnd
            filenametx.Text = OpenFileDialog1.FileName
            Me.Text = "Tasty Batter Pro" + " - " + System.IO.Path.GetFileName(filenametx.Text)
            reader.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Always prompts. The file is overwritten, not appended, and written in Encoding.Default, the
    ''' system ANSI code page.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click

        SaveFileDialog1.ShowDialog()

        Try
            filenametx.Text = SaveFileDialog1.FileName
            My.Computer.FileSystem.WriteAllText(filenametx.Text, TextBox1.Text, False, System.Text.Encoding.Default)
            Me.Text = "Tasty Batter Pro" + " - " + System.IO.Path.GetFileName(filenametx.Text)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub StartDebuggingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartDebuggingToolStripMenuItem.Click

        If TextBox1.Text = "" Then
            MsgBox("You must enter in code to execute.")
        Else
            ' This writes temp.bat in the startup folder. Process.Start and Timer1 look for
            ' "temp.bat" in the working directory, so they find it only when the two folders are
            ' the same.
            Dim sw As New System.IO.StreamWriter(Application.StartupPath + "\temp.bat")
            ' After the script come @echo off and the text of TextBox2. That text opens with the
            ' :EXECUTE label and ends with DEL "%~f0", so the batch file deletes itself once it
            ' runs that far.
            sw.Write(TextBox1.Text + vbNewLine + "@echo off" + vbNewLine + TextBox2.Text)
            sw.Close()
            System.Diagnostics.Process.Start("temp.bat")
        End If
    End Sub

    ''' <summary>
    ''' Cancel still saves and applies the dialog's current Color. The list box colours go to the
    ''' default Form2 instance.
    ''' </summary>
    Private Sub BackColorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackColorToolStripMenuItem.Click
        ColorDialog1.ShowDialog()
        My.Settings.color_back = ColorDialog1.Color
        My.Settings.Save()
        toolcolorback.BackColor = My.Settings.color_back
        TextBox1.BackColor = My.Settings.color_back
        Form2.ListBox1.BackColor = My.Settings.color_back
        Form2.ListBox1.ForeColor = My.Settings.color_text
        TextBox1.Focus()
        TextBox1.SelectionLength = 0
    End Sub

    Private Sub TextColorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextColorToolStripMenuItem.Click
        ColorDialog2.ShowDialog()
        My.Settings.color_text = ColorDialog2.Color
        My.Settings.Save()
        toolcolortext.BackColor = My.Settings.color_text
        TextBox1.ForeColor = My.Settings.color_text
        Form2.ListBox1.ForeColor = My.Settings.color_text
        TextBox1.Focus()
        TextBox1.SelectionLength = 0
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ToolStripStatusLabel3.Text = "Location: " + Location.X.ToString + ", " + Location.Y.ToString

        If Not Form2.Visible AndAlso Not Form3.Visible Then
            ToolStripStatusLabel2.Text = "Overall Size: " + Bounds.Width.ToString + "x" + Bounds.Height.ToString
        ElseIf Form2.Visible AndAlso Form3.Visible Then
            ToolStripStatusLabel2.Text = "Overall Size: " + (Bounds.Width + Form2.Bounds.Width).ToString + "x" + (Bounds.Height + Form3.RestoreBounds.Height).ToString
        ElseIf Form2.Visible AndAlso Not Form3.Visible Then
            ToolStripStatusLabel2.Text = "Overall Size: " + (Bounds.Width + Form2.Bounds.Width).ToString + "x" + Bounds.Height.ToString
        ElseIf Not Form2.Visible AndAlso Form3.Visible Then
            ToolStripStatusLabel2.Text = "Overall Size: " + Bounds.Width.ToString + "x" + (Bounds.Height + Form3.RestoreBounds.Height).ToString
        End If

        toolcolorback.BackColor = My.Settings.color_back
        toolcolortext.BackColor = My.Settings.color_text
        TextBox1.BackColor = My.Settings.color_back
        TextBox1.ForeColor = My.Settings.color_text
        ' Restores the menu check and Form2's visibility from the last saved choice.
        If My.Settings.commandcenter = True Then
            CommandCenterToolStripMenuItem.Checked = True
            Form2.Show()
        ElseIf My.Settings.commandcenter = False Then
            CommandCenterToolStripMenuItem.Checked = False
            Form2.Hide()
        End If
    End Sub

    Private Sub toolcolorback_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolcolorback.Click
        ColorDialog1.ShowDialog()
        My.Settings.color_back = ColorDialog1.Color
        My.Settings.Save()
        toolcolorback.BackColor = My.Settings.color_back
        TextBox1.BackColor = My.Settings.color_back
        Form2.ListBox1.BackColor = My.Settings.color_back
        TextBox1.Focus()
        TextBox1.SelectionLength = 0
    End Sub

    Private Sub toolcolortext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolcolortext.Click
        ColorDialog2.ShowDialog()
        My.Settings.color_text = ColorDialog2.Color
        My.Settings.Save()
        toolcolortext.BackColor = My.Settings.color_text
        TextBox1.ForeColor = My.Settings.color_text
        Form2.ListBox1.ForeColor = My.Settings.color_text
        TextBox1.Focus()
        TextBox1.SelectionLength = 0
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If TextBox1.Text = "" Then
            MsgBox("You must enter in code to execute.")
        Else
            Dim sw As New System.IO.StreamWriter(Application.StartupPath + "\temp.bat")
            ' Same as the menu run, plus a GOTO to the :EXECUTE label at the start of TextBox2's
            ' text.
            sw.Write(TextBox1.Text + vbNewLine + "@echo off" + vbNewLine + "GOTO EXECUTE" + vbNewLine + TextBox2.Text)
            sw.Close()

            System.Diagnostics.Process.Start("temp.bat")
        End If
    End Sub

    ''' <summary>
    ''' Interval is 1 ms, so this runs as often as the message loop allows. It keeps the companion
    ''' windows attached and the status bar current.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ToolStripStatusLabel3.Text = "Location: " + Location.X.ToString + ", " + Location.Y.ToString

        Dim formBounds As Rectangle = Me.Bounds

        ' Form2 sits 5 px right of the main window and 5 px inside its top and bottom edges.
        ' Example: Bounds (100, 50, 800x600) puts Form2 at (905, 55) with Height 590, and Form3 at
        ' (105, 655).
        Form2.Location = New Point(formBounds.Right + 5, formBounds.Top + 5)
        Form2.Height = Me.Height - 10

        Form3.Location = New Point(formBounds.Left + 5, formBounds.Bottom + 5)
        ' With Form2 shown, Form3 spans both widths. Otherwise it is 10 px narrower than the main
        ' window.
        If Form2.Visible Then
            Form3.Width = Me.Width + Form2.Width
        ElseIf Not Form2.Visible Then
            Form3.Width = Me.Width - 10
        End If

        ' temp.bat exists from the run until its own DEL line runs, so Debugging shows for that
        ' span.
        If My.Computer.FileSystem.FileExists("temp.bat") Then
            ToolStripStatusLabel1.Text = "Debugging"
        Else
            ToolStripStatusLabel1.Text = "Ready"
        End If

        ' Adds Form2's width and Form3's restore height, but not the 5 px gaps. Example: 800x600
        ' with a 266-wide Form2 and a 200-high Form3 gives "1066x800".
        If Not Form2.Visible AndAlso Not Form3.Visible Then
            ToolStripStatusLabel2.Text = "Overall Size: " + Bounds.Width.ToString + "x" + Bounds.Height.ToString
        ElseIf Form2.Visible AndAlso Form3.Visible Then
            ToolStripStatusLabel2.Text = "Overall Size: " + (Bounds.Width + Form2.Bounds.Width).ToString + "x" + (Bounds.Height + Form3.RestoreBounds.Height).ToString
        ElseIf Form2.Visible AndAlso Not Form3.Visible Then
            ToolStripStatusLabel2.Text = "Overall Size: " + (Bounds.Width + Form2.Bounds.Width).ToString + "x" + Bounds.Height.ToString
        ElseIf Not Form2.Visible AndAlso Form3.Visible Then
            ToolStripStatusLabel2.Text = "Overall Size: " + Bounds.Width.ToString + "x" + (Bounds.Height + Form3.RestoreBounds.Height).ToString
        End If
    End Sub

    ''' <summary>
    ''' Keeps the menu check, Form2's visibility and the saved setting in step. ToolStripButton2
    ''' does the same.
    ''' </summary>
    Private Sub CommandCenterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CommandCenterToolStripMenuItem.Click
        If CommandCenterToolStripMenuItem.Checked = False Then
            CommandCenterToolStripMenuItem.Checked = True
            Form2.Show()
            My.Settings.commandcenter = True
        ElseIf CommandCenterToolStripMenuItem.Checked = True Then
            CommandCenterToolStripMenuItem.Checked = False
            Form2.Hide()
            My.Settings.commandcenter = False
        End If

        My.Settings.Save()

        Me.Focus()
    End Sub

    ''' <summary>
    ''' Height is not set here. ResizeEnd and Timer1 set it.
    ''' </summary>
    Private Sub Form1_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

        Form2.Focus()
        Form3.Focus()
        Dim formBounds As Rectangle = Me.Bounds

        Form2.Location = New Point(formBounds.Right + 5, formBounds.Top + 5)

        Form3.Location = New Point(formBounds.Left + 5, formBounds.Bottom + 5)

        If Form2.Visible Then
            Form3.Width = Me.Width + Form2.Width
        ElseIf Not Form2.Visible Then
            Form3.Width = Me.Width - 10
        End If
    End Sub

    Private Sub Form1_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Dim formBounds As Rectangle = Me.Bounds
        Form2.Location = New Point(formBounds.Right + 5, formBounds.Top + 5)
        Form2.Height = Me.Height - 10

        Form3.Location = New Point(formBounds.Left + 5, formBounds.Bottom + 5)
        If Form2.Visible Then
            Form3.Width = Me.Width + Form2.Width
        ElseIf Not Form2.Visible Then
            Form3.Width = Me.Width - 10
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If CommandCenterToolStripMenuItem.Checked = False Then
            CommandCenterToolStripMenuItem.Checked = True
            Form2.Show()
            My.Settings.commandcenter = True
        ElseIf CommandCenterToolStripMenuItem.Checked = True Then
            CommandCenterToolStripMenuItem.Checked = False
            Form2.Hide()
            My.Settings.commandcenter = False
        End If

        My.Settings.Save()
        Me.Focus()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        TextBox1.Clear()
        filenametx.Text = Nothing
        Me.Text = "Tasty Batter Pro"
    End Sub

    ''' <summary>
    ''' Unlike the menu Open, this clears filenametx first, so after a cancelled or failed open the
    ''' next Save prompts for a name.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        filenametx.Text = Nothing
        Try
            OpenFileDialog1.ShowDialog()
            Dim reader As System.IO.StreamReader
            reader = IO.File.OpenText(OpenFileDialog1.FileName)
            TextBox1.Text = reader.ReadToEnd
            filenametx.Text = OpenFileDialog1.FileName
            Me.Text = "Tasty Batter Pro" + " - " + System.IO.Path.GetFileName(filenametx.Text)
            reader.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' VB treats Nothing as equal to "", so an empty filenametx makes this prompt. If the
        ' dialog is cancelled with no earlier FileName, the write throws into the catch and
        ' filenametx stays empty.
        If filenametx.Text = Nothing Then
            SaveFileDialog1.ShowDialog()

            Try
                filenametx.Text = SaveFileDialog1.FileName
                My.Computer.FileSystem.WriteAllText(filenametx.Text, TextBox1.Text, False, System.Text.Encoding.Default)
                Me.Text = "Tasty Batter Pro" + " - " + System.IO.Path.GetFileName(filenametx.Text)

            Catch ex As Exception

            End Try
        Else
            ' This write has no Try, so its errors are not caught here.
            My.Computer.FileSystem.WriteAllText(filenametx.Text, TextBox1.Text, False, System.Text.Encoding.Default)
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If filenametx.Text = Nothing Then
            SaveFileDialog1.ShowDialog()

            Try
                filenametx.Text = SaveFileDialog1.FileName
                My.Computer.FileSystem.WriteAllText(filenametx.Text, TextBox1.Text, False, System.Text.Encoding.Default)
                Me.Text = "Tasty Batter Pro" + " - " + System.IO.Path.GetFileName(filenametx.Text)

            Catch ex As Exception

            End Try
        Else
            My.Computer.FileSystem.WriteAllText(filenametx.Text, TextBox1.Text, False, System.Text.Encoding.Default)
        End If
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        OpenFileDialog2.ShowDialog()
        ' A dialog cancelled before any pick leaves FileName empty, which equals Nothing here.
        If OpenFileDialog2.FileName = Nothing Then
            Exit Sub
        Else
            ' TextBox3 holds one double quote, so the path is quoted, as in "C:\My Tools\app.exe",
            ' and inserted at the caret on its own line.
            TextBox1.SelectedText = TextBox3.Text + OpenFileDialog2.FileName + TextBox3.Text + vbNewLine
        End If

    End Sub

    ''' <summary>
    ''' "Ultimate Calculator" loads from Samples\MathApp and every other item from Samples, both
    ''' relative to the working directory. FileName is set first so the catch message can name the
    ''' sample. filenametx is left unchanged.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        Try
            If ToolStripComboBox1.SelectedItem = "" Then

            ElseIf ToolStripComboBox1.SelectedItem = "Ultimate Calculator" Then
                OpenFileDialog1.FileName = ToolStripComboBox1.SelectedItem
                Dim reader As System.IO.StreamReader
                reader = IO.File.OpenText("Samples\MathApp\" + OpenFileDialog1.FileName + ".bat")
                TextBox1.Text = reader.ReadToEnd
                reader.Close()
            Else
                OpenFileDialog1.FileName = ToolStripComboBox1.SelectedItem
                Dim reader As System.IO.StreamReader
                reader = IO.File.OpenText("Samples\" + OpenFileDialog1.FileName + ".bat")
                TextBox1.Text = reader.ReadToEnd
                reader.Close()
            End If
        Catch ex As Exception
            MsgBox("Tasty Batter Pro could not find " + OpenFileDialog1.FileName + ". The file is either missing or deleted.")
        End Try
        TextBox1.Focus()
        TextBox1.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Form3's visibility is not saved, unlike Form2's.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        If Form3.Visible = True Then
            Form3.Hide()
        ElseIf Form3.Visible = False Then
            Form3.Show()
        End If

        Me.Focus()
    End Sub

    Private Sub ToolStripComboBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.Click

    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        ' %URL% must be set earlier in the script. The line replaces any selection at the caret.
        TextBox1.SelectedText = "start chrome.exe %URL%" + vbCrLf
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        TextBox1.SelectedText = "start firefox.exe %URL%" + vbCrLf
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        TextBox1.SelectedText = "start iexplore.exe %URL%" + vbCrLf
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub
End Class
