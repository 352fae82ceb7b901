Imports System.IO
Imports MyProject = WindowsApplication1.My.MyProject
Imports MySettings = WindowsApplication1.My.MySettings

''' <summary>The editor window, through Form1's menu and toolbar.</summary>
Public Class EditorTests

    Private Shared Function TempFile(text As String) As String
        Dim path = IO.Path.GetTempFileName()
        File.WriteAllText(path, text)
        Return path
    End Function

    <Fact>
    Public Sub Start_opens_the_default_Form1_with_both_Command_Centers_and_saved_colours()
        Ui.Run(Sub()
                   MySettings.Default.color_back = Color.Navy
                   MySettings.Default.color_text = Color.Yellow
                   Dim shown = False, docked As Control = Nothing, beside = False, status = ""
                   Dim colours As Color() = Nothing
                   Using check As New Timer With {.Interval = 200}
                       AddHandler check.Tick, Sub()
                                                  check.Stop()
                                                  Dim editor = MyProject.Forms.Form1
                                                  shown = editor.Visible AndAlso editor.MenuStrip1.Visible AndAlso editor.ToolStrip1.Visible
                                                  docked = editor.Panel1.Controls(0)
                                                  beside = Ui.CommandCenter().Visible AndAlso Ui.CommandCenter().Location = New Point(editor.Bounds.Right + 5, editor.Bounds.Top + 5)
                                                  status = editor.ToolStripStatusLabel3.Text & "|" & editor.ToolStripStatusLabel2.Text & "|" & editor.ToolStripStatusLabel1.Text
                                                  colours = {editor.TextBox1.BackColor, editor.TextBox1.ForeColor}
                                                  editor.Close()
                                              End Sub
                       check.Start()
                       MyProject.Application.Run(New String() {})
                   End Using
                   Assert.True(shown)
                   Assert.IsType(Of Form2)(docked)
                   Assert.True(docked.Visible)
                   Assert.NotSame(Ui.CommandCenter(), docked)
                   Assert.True(beside)
                   Assert.Matches("^Location: -?\d+, -?\d+\|Overall Size: \d+x\d+\|Ready$", status)
                   Assert.Equal({Color.Navy, Color.Yellow}, colours)
               End Sub)
    End Sub

    <Fact>
    Public Sub New_Project_clears_editor_file_name_and_title_from_menu_and_toolbar()
        Ui.Run(Sub()
                   Dim editor = Ui.Editor()
                   For Each item As ToolStripItem In {editor.NewToolStripMenuItem, editor.ToolStripButton3}
                       editor.TextBox1.Text = "ECHO hi"
                       editor.filenametx.Text = "a.bat"
                       editor.Text = "Tasty Batter Pro - a.bat"
                       item.PerformClick()
                       Assert.Equal("", editor.TextBox1.Text)
                       Assert.Equal("", editor.filenametx.Text)
                       Assert.Equal("Tasty Batter Pro", editor.Text)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Open_fills_editor_and_title_and_toolbar_Open_forgets_the_old_name_when_it_fails()
        Ui.Run(Sub()
                   Dim editor = Ui.Editor()
                   Dim path = TempFile("ECHO opened")
                   editor.OpenFileDialog1.FileName = path
                   Assert.Equal({"Open"}, Ui.Dialogs(AddressOf editor.OpenToolStripMenuItem.PerformClick))
                   Assert.Equal("ECHO opened", editor.TextBox1.Text)
                   Assert.Equal(path, editor.filenametx.Text)
                   Assert.Equal("Tasty Batter Pro - " & IO.Path.GetFileName(path), editor.Text)

                   File.Delete(path)
                   Ui.Dialogs(AddressOf editor.OpenToolStripMenuItem.PerformClick)
                   Assert.Equal(path, editor.filenametx.Text)
                   Ui.Dialogs(AddressOf editor.ToolStripButton4.PerformClick)
                   Assert.Equal("ECHO opened", editor.TextBox1.Text)
                   Assert.Equal("", editor.filenametx.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Save_asks_for_a_name_once_then_overwrites_the_named_file()
        Ui.Run(Sub()
                   Dim editor = Ui.Editor()
                   For Each item As ToolStripItem In {editor.SaveToolStripMenuItem, editor.ToolStripButton5}
                       Dim path = TempFile("old text that is longer")
                       editor.filenametx.Text = ""
                       editor.SaveFileDialog1.FileName = path
                       editor.TextBox1.Text = "ECHO first"
                       Assert.Equal({"Save As"}, Ui.Dialogs(AddressOf item.PerformClick))
                       Assert.Equal("ECHO first", File.ReadAllText(path))
                       Assert.Equal("Tasty Batter Pro - " & IO.Path.GetFileName(path), editor.Text)

                       editor.TextBox1.Text = "ECHO second"
                       Assert.Empty(Ui.Dialogs(AddressOf item.PerformClick))
                       Assert.Equal("ECHO second", File.ReadAllText(path))
                       File.Delete(path)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Save_As_always_asks_and_writes_the_editor_text()
        Ui.Run(Sub()
                   Dim editor = Ui.Editor()
                   Dim path = TempFile("")
                   editor.filenametx.Text = "named.bat"
                   editor.SaveFileDialog1.FileName = path
                   editor.TextBox1.Text = "ECHO as"
                   Assert.Equal({"Save As"}, Ui.Dialogs(AddressOf editor.ExportToolStripMenuItem.PerformClick))
                   Assert.Equal("ECHO as", File.ReadAllText(path))
                   Assert.Equal(path, editor.filenametx.Text)
                   File.Delete(path)
               End Sub)
    End Sub

    <Fact>
    Public Sub Exit_closes_the_program()
        Ui.Run(Sub()
                   Using click As New Timer With {.Interval = 200}
                       AddHandler click.Tick, Sub()
                                                  click.Stop()
                                                  MyProject.Forms.Form1.ExitToolStripMenuItem.PerformClick()
                                              End Sub
                       click.Start()
                       MyProject.Application.Run(New String() {})
                   End Using
                   Assert.Empty(Application.OpenForms.Cast(Of Form)().OfType(Of Form1)())
               End Sub)
    End Sub

    <Fact>
    Public Sub Run_needs_code_then_writes_temp_bat_with_the_tail_and_shows_Debugging_while_it_exists()
        Ui.Run(Sub()
                   Dim editor = Ui.Editor()
                   Dim written = Application.StartupPath & "/temp.bat"
                   File.Delete(written)
                   editor.TextBox1.Text = ""
                   Assert.Equal({"You must enter in code to execute."}, Ui.Dialogs(AddressOf editor.StartDebuggingToolStripMenuItem.PerformClick))
                   Assert.Equal({"You must enter in code to execute."}, Ui.Dialogs(AddressOf editor.ToolStripButton1.PerformClick))
                   Assert.False(File.Exists(written))

                   editor.TextBox1.Text = "ECHO run"
                   ' Mono has no Windows shell: the hand-off to it may throw after temp.bat is written.
                   Record.Exception(AddressOf editor.StartDebuggingToolStripMenuItem.PerformClick)
                   Assert.Equal("ECHO run" & vbCrLf & "@echo off" & vbCrLf & editor.TextBox2.Text, File.ReadAllText(written))
                   Record.Exception(AddressOf editor.ToolStripButton1.PerformClick)
                   Assert.Equal("ECHO run" & vbCrLf & "@echo off" & vbCrLf & "GOTO EXECUTE" & vbCrLf & editor.TextBox2.Text, File.ReadAllText(written))
                   File.Delete(written)

                   File.WriteAllText("temp.bat", "")
                   Ui.Pump()
                   Assert.Equal("Debugging", editor.ToolStripStatusLabel1.Text)
                   File.Delete("temp.bat")
                   Ui.Pump()
                   Assert.Equal("Ready", editor.ToolStripStatusLabel1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Back_colour_is_saved_and_applied_to_editor_and_Command_Center()
        Ui.Run(Sub()
                   Dim editor = Ui.Editor()
                   For Each item As ToolStripItem In {editor.BackColorToolStripMenuItem, editor.toolcolorback}
                       Dim chosen = If(item Is editor.toolcolorback, Color.Maroon, Color.Teal)
                       editor.ColorDialog1.Color = chosen
                       Assert.Equal({"Color"}, Ui.Dialogs(AddressOf item.PerformClick))
                       MySettings.Default.Reload()
                       Assert.Equal(chosen, MySettings.Default.color_back)
                       Assert.Equal(chosen, editor.TextBox1.BackColor)
                       Assert.Equal(chosen, editor.toolcolorback.BackColor)
                       Assert.Equal(chosen, Ui.CommandCenter().ListBox1.BackColor)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Text_colour_is_saved_and_applied_to_editor_and_Command_Center()
        Ui.Run(Sub()
                   Dim editor = Ui.Editor()
                   For Each item As ToolStripItem In {editor.TextColorToolStripMenuItem, editor.toolcolortext}
                       Dim chosen = If(item Is editor.toolcolortext, Color.Orange, Color.White)
                       editor.ColorDialog2.Color = chosen
                       Assert.Equal({"Color"}, Ui.Dialogs(AddressOf item.PerformClick))
                       MySettings.Default.Reload()
                       Assert.Equal(chosen, MySettings.Default.color_text)
                       Assert.Equal(chosen, editor.TextBox1.ForeColor)
                       Assert.Equal(chosen, editor.toolcolortext.BackColor)
                       Assert.Equal(chosen, Ui.CommandCenter().ListBox1.ForeColor)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Command_Center_toggles_keep_check_window_and_setting_and_the_next_start_restores_it()
        Ui.Run(Sub()
                   Dim editor = Ui.Editor()
                   For Each item As ToolStripItem In {editor.CommandCenterToolStripMenuItem, editor.ToolStripButton2}
                       item.PerformClick()
                       MySettings.Default.Reload()
                       Assert.False(editor.CommandCenterToolStripMenuItem.Checked)
                       Assert.False(Ui.CommandCenter().Visible)
                       Assert.False(MySettings.Default.commandcenter)
                       item.PerformClick()
                       MySettings.Default.Reload()
                       Assert.True(editor.CommandCenterToolStripMenuItem.Checked)
                       Assert.True(Ui.CommandCenter().Visible)
                       Assert.True(MySettings.Default.commandcenter)
                   Next

                   editor.ToolStripButton2.PerformClick()
                   MyProject.Forms.Form1 = Nothing
                   MyProject.Forms.Form2 = Nothing
                   editor = Ui.Editor()
                   Assert.False(editor.CommandCenterToolStripMenuItem.Checked)
                   Assert.False(Ui.CommandCenter().Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Saving_one_setting_on_a_fresh_profile_keeps_the_others_for_the_next_start()
        Ui.Run(Sub()
                   ' Mono keeps the user settings in <local app data>/<company>/<assembly>_<evidence>/user.config.
                   Dim local = Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData))
                   For Each saved In local.GetDirectories().SelectMany(Function(company) company.GetDirectories("WindowsApplication1.Tests_*"))
                       File.Delete(Path.Combine(saved.FullName, "user.config"))
                   Next
                   MySettings.Default.Reload()
                   Ui.Editor().ToolStripButton2.PerformClick()
                   MySettings.Default.Reload()
                   Assert.False(MySettings.Default.commandcenter)
                   Assert.Equal({Color.Black, Color.LawnGreen}, {MySettings.Default.color_back, MySettings.Default.color_text})
               End Sub)
    End Sub

    <Fact>
    Public Sub Toolbar_button_7_shows_and_hides_Form3()
        Ui.Run(Sub()
                   Dim editor = Ui.Editor()
                   editor.ToolStripButton7.PerformClick()
                   Assert.True(MyProject.Forms.Form3.Visible)
                   editor.ToolStripButton7.PerformClick()
                   Assert.False(MyProject.Forms.Form3.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Companion_windows_follow_the_editor_and_the_status_bar_sums_their_sizes()
        Ui.Run(Sub()
                   Dim editor = Ui.Editor()
                   Dim form3 = MyProject.Forms.Form3
                   editor.ToolStripButton7.PerformClick()
                   Ui.Pump()
                   Dim b = editor.Bounds
                   Assert.Equal(New Point(b.Right + 5, b.Top + 5), Ui.CommandCenter().Location)
                   Assert.Equal(editor.Height - 10, Ui.CommandCenter().Height)
                   Assert.Equal(New Point(b.Left + 5, b.Bottom + 5), form3.Location)
                   Assert.Equal(editor.Width + Ui.CommandCenter().Width, form3.Width)
                   Assert.Equal("Location: " & b.X & ", " & b.Y, editor.ToolStripStatusLabel3.Text)
                   Assert.Equal("Overall Size: " & (b.Width + Ui.CommandCenter().Bounds.Width) & "x" & (b.Height + form3.RestoreBounds.Height), editor.ToolStripStatusLabel2.Text)

                   editor.ToolStripButton2.PerformClick()
                   editor.ToolStripButton7.PerformClick()
                   Ui.Pump()
                   Assert.Equal(editor.Width - 10, form3.Width)
                   Assert.Equal("Overall Size: " & b.Width & "x" & b.Height, editor.ToolStripStatusLabel2.Text)

                   editor.Timer1.Stop()
                   editor.Location = New Point(b.X + 40, b.Y + 30)
                   Ui.Pump()
                   Assert.Equal(New Point(editor.Bounds.Right + 5, editor.Bounds.Top + 5), Ui.CommandCenter().Location)
                   Assert.Equal(New Point(editor.Bounds.Left + 5, editor.Bounds.Bottom + 5), form3.Location)
               End Sub)
    End Sub

    <Fact>
    Public Sub Program_path_goes_in_at_the_caret_quoted_on_its_own_line_and_cancel_inserts_nothing()
        Ui.Run(Sub()
                   Dim editor = Ui.Editor()
                   editor.TextBox1.Text = "AB"
                   editor.TextBox1.SelectionStart = 1
                   editor.OpenFileDialog2.FileName = ""
                   Ui.Dialogs(AddressOf editor.ToolStripButton6.PerformClick)
                   Assert.Equal("AB", editor.TextBox1.Text)
                   editor.OpenFileDialog2.FileName = "/opt/My Tools/app.exe"
                   Ui.Dialogs(AddressOf editor.ToolStripButton6.PerformClick)
                   Assert.Equal("A""/opt/My Tools/app.exe""" & vbNewLine & "B", editor.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Each_sample_loads_from_Samples_and_a_missing_one_is_named()
        Ui.Run(Sub()
                   Dim editor = Ui.Editor()
                   For Each item As String In editor.ToolStripComboBox1.Items
                       Dim path = If(item = "Ultimate Calculator", "Samples/MathApp/", "Samples/") & item & ".bat"
                       editor.ToolStripComboBox1.SelectedItem = item
                       Assert.Equal(File.ReadAllText(path), editor.TextBox1.Text)
                       Assert.Contains("ECHO", editor.TextBox1.Text)
                   Next

                   Dim here = Environment.CurrentDirectory
                   Environment.CurrentDirectory = IO.Path.GetTempPath()
                   Try
                       Assert.Equal({"Tasty Batter Pro could not find Adding. The file is either missing or deleted."},
                                    Ui.Dialogs(Sub() editor.ToolStripComboBox1.SelectedItem = "Adding"))
                   Finally
                       Environment.CurrentDirectory = here
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Browser_buttons_insert_their_start_line_at_the_caret()
        Ui.Run(Sub()
                   Dim editor = Ui.Editor()
                   For Each pair In {Tuple.Create(editor.ToolStripButton8, "chrome"), Tuple.Create(editor.ToolStripButton9, "firefox"), Tuple.Create(editor.ToolStripButton10, "iexplore")}
                       editor.TextBox1.Text = "AB"
                       editor.TextBox1.SelectionStart = 1
                       pair.Item1.PerformClick()
                       Assert.Equal("Astart " & pair.Item2 & ".exe %URL%" & vbCrLf & "B", editor.TextBox1.Text)
                   Next
               End Sub)
    End Sub
End Class
