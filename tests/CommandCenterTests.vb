''' <summary>The Command Center list, docked in Panel1 and beside the window.</summary>
Public Class CommandCenterTests

    ''' <summary>Selects item in list, double clicks it and returns what went into the empty editor.</summary>
    Private Shared Function Insert(list As ListBox, item As String) As String
        Dim editor = Ui.Editor()
        editor.TextBox1.Text = ""
        list.SelectedIndex = list.Items.IndexOf(item)
        Ui.Raise(list, "DoubleClick")
        Return editor.TextBox1.Text
    End Function

    <Fact>
    Public Sub Double_click_in_either_Command_Center_inserts_the_snippet_into_the_editor()
        Ui.Run(Sub()
                   Dim docked = CType(Ui.Editor().Panel1.Controls(0), Form2)
                   Assert.Equal("ECHO ", Insert(docked.ListBox1, "ECHO"))
                   Assert.Equal("ECHO ", Insert(Ui.CommandCenter().ListBox1, "ECHO"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Snippets_follow_the_kind_of_item()
        Ui.Run(Sub()
                   Dim list = Ui.CommandCenter().ListBox1
                   Assert.Equal("IF ", Insert(list, "IF"))
                   Assert.Equal("DIR" & vbCrLf, Insert(list, "DIR"))
                   Assert.Equal("@ECHO OFF" & vbCrLf, Insert(list, "@ECHO OFF"))
                   Assert.Equal("SET VAR=" & vbCrLf, Insert(list, "SET"))
                   Assert.Equal("SET /A ANSWER=" & vbCrLf, Insert(list, "SET /A"))
                   Assert.Equal("SET /P ANSWER=" & vbCrLf, Insert(list, "SET /P"))
                   Assert.Equal("%VAR%", Insert(list, "%%"))
                   Assert.Equal(":", Insert(list, ":"))
                   Assert.Equal("*", Insert(list, "x"))
                   Assert.Equal("/", Insert(list, "÷"))
                   Assert.Equal("", Insert(list, "---------------------------"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Selection_shows_the_description_and_the_separator_clears_it()
        Ui.Run(Sub()
                   Dim center = Ui.CommandCenter()
                   center.ListBox1.SelectedItem = "SET /P"
                   Assert.Equal("Set user's input as variable.", center.Label1.Text)
                   center.ListBox1.SelectedItem = "XCOPY"
                   Assert.Equal("Copy files & directories with advanced options", center.Label1.Text)
                   center.ListBox1.SelectedItem = "---------------------------"
                   Assert.Equal("", center.Label1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Clicks_on_the_form_and_its_labels_hand_focus_back_to_the_editor()
        Ui.Run(Sub()
                   Dim editor = Ui.Editor()
                   Dim center = Ui.CommandCenter()
                   For Each target As Control In {center, center.GroupBox1, center.Label1, center.Label2, center.PictureBox1}
                       center.ListBox1.Focus()
                       Ui.Pump()
                       Ui.Raise(target, "Click")
                       Ui.Pump()
                       Assert.False(center.ListBox1.Focused)
                   Next
               End Sub)
    End Sub
End Class
