Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Drives a program's Form1 as a person would: by the texts of its buttons and menu items.
''' </summary>
Module Driver

    Function Box(ByVal form As Form) As TextBox
        Return form.Controls.OfType(Of TextBox)().Single()
    End Function

    Function Factors(ByVal form As Form) As String
        Return String.Join(" ", form.Controls.OfType(Of ListBox)().Single().Items.Cast(Of Object)())
    End Function

    Function Button(ByVal form As Form, ByVal text As String) As Button
        Return form.Controls.OfType(Of Button)().Single(Function(b) b.Text = text)
    End Function

    Function MenuItem(ByVal form As Form, ByVal text As String) As ToolStripMenuItem
        For Each top As ToolStripMenuItem In form.MainMenuStrip.Items
            For Each item As ToolStripMenuItem In top.DropDownItems
                If item.Text = text Then Return item
            Next
        Next
        Return Nothing
    End Function

    ''' <summary>Raises a control's event, such as OnClick or OnKeyPress, as a click or a key would.</summary>
    Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>Runs the action; returns the text of the message box it opened (now closed), or Nothing.</summary>
    Function MessageOf(ByVal action As Action) As String
        Dim text As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                   If box Is Nothing Then Return
                                   timer.Stop()
                                   text = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                   box.Close()
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return text
    End Function

    Function Xdotool(ByVal args As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output.Trim()
    End Function

    ''' <summary>The first X window whose name fits the pattern, waiting up to 30 s for it.</summary>
    Function WindowNamed(ByVal pattern As String) As String
        For i As Integer = 1 To 300
            Dim found As String = Xdotool("search --name """ & pattern & """")
            If found <> "" Then Return found.Split(ControlChars.Lf)(0)
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

End Module
