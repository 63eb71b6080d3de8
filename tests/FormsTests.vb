Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class FormsTests

    ''' <summary>
    ''' Each Theory fed from this list runs once per Form1 type, so both programs must show the same
    ''' buttons, texts and results.
    ''' </summary>
    Public Shared ReadOnly Programs As New TheoryData(Of Type) From {GetType(Number_Factors.Form1), GetType(Fatoracao.Form1)}

    ''' <summary>
    ''' Showing the form runs its Load handler before any test step, and each caller disposes the
    ''' form through Using.
    ''' </summary>
    Private Shared Function Shown(ByVal formType As Type) As Form
        Dim form As Form = CType(Activator.CreateInstance(formType), Form)
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Returns Nothing when the action opened no message box, so Assert.Null below means the input
    ''' was accepted.
    ''' </summary>
    Private Shared Function Calculated(ByVal form As Form, ByVal text As String, ByVal action As Action) As String
        Box(form).Text = text
        Return MessageOf(action)
    End Function

    <Theory, MemberData(NameOf(Programs))>
    Public Sub CalcularFatoresListsFactorsOfPositiveNegativeAndZero(ByVal formType As Type)
        Using form As Form = Shown(formType)
            ' AddressOf on a call evaluates Button(form, ...) once here, so the delegate stays
            ' bound to that button for all three inputs.
            Dim calcular As Action = AddressOf Button(form, "Calcular Fatores").PerformClick
            Assert.Null(Calculated(form, "12", calcular))
            ' Factors must be listed in ascending order; 12 gives the six divisors from 1 to 12.
            Assert.Equal("1 2 3 4 6 12", Factors(form))
            Assert.Null(Calculated(form, "-6", calcular))
            ' A negative input lists negated divisors, so -6 gives -1 -2 -3 -6 rather than
            ' positive ones.
            Assert.Equal("-1 -2 -3 -6", Factors(form))
            Assert.Null(Calculated(form, "0", calcular))
            ' For zero the list holds a single sentence in place of numbers.
            Assert.Equal("O número zero não possui fatores", Factors(form))
        End Using
    End Sub

    <Theory, MemberData(NameOf(Programs))>
    Public Sub EnterKeyAndArquivoMenuCalculateToo(ByVal formType As Type)
        Using form As Form = Shown(formType)
            ' Character 13 is Enter, raised through the protected OnKeyPress so the form's
            ' KeyPress handler runs as if the key were typed.
            Assert.Null(Calculated(form, "12", Sub() Raise(Box(form), "OnKeyPress", New KeyPressEventArgs(ChrW(13)))))
            Assert.Equal("1 2 3 4 6 12", Factors(form))
            ' MenuItem searches only the drop-down items under each top-level menu, so this item
            ' must sit one level down.
            Assert.Null(Calculated(form, "-6", AddressOf MenuItem(form, "Calcular Fatores").PerformClick))
            Assert.Equal("-1 -2 -3 -6", Factors(form))
        End Using
    End Sub

    <Theory, MemberData(NameOf(Programs))>
    Public Sub EmptyBadAndOutOfRangeInputEndInAMessageBox(ByVal formType As Type)
        Using form As Form = Shown(formType)
            Dim calcular As Action = AddressOf Button(form, "Calcular Fatores").PerformClick
            ' Only the empty input's message text is fixed; "doze" and 40000 just need some
            ' message box to open.
            Assert.Equal("Informe um número a ser calculado.", Calculated(form, "", calcular))
            Assert.NotNull(Calculated(form, "doze", calcular))
            Assert.NotNull(Calculated(form, "40000", calcular))
        End Using
    End Sub

    <Theory, MemberData(NameOf(Programs))>
    Public Sub ClickingTheBoxClearsIt(ByVal formType As Type)
        Using form As Form = Shown(formType)
            ' OnClick is raised directly, with no real mouse input, and the box must end up empty.
            Raise(Box(form), "OnClick", EventArgs.Empty)
            Assert.Equal("", Box(form).Text)
        End Using
    End Sub

    <Fact>
    Public Sub FatoracaoCountsFactorsFiltersKeysAndDropsResultsOnEdit()
        Using form As Form = Shown(GetType(Fatoracao.Form1))
            Assert.Null(Calculated(form, "12", AddressOf Button(form, "Calcular Fatores").PerformClick))
            ' Controls("lblmsg") looks the label up by its Name; 12 has six factors, hence "6
            ' fatores.".
            Assert.Equal("6 fatores.", form.Controls("lblmsg").Text)
            ' Setting the text without calculating must clear both the list and the count label.
            Box(form).Text = "1"
            Assert.Equal("", Factors(form))
            Assert.Equal("", form.Controls("lblmsg").Text)
            ' Letters and the minus sign must be swallowed (Handled set) by Fatoracao's key
            ' filter.
            For Each key As Char In "a-"
                Dim e As New KeyPressEventArgs(key)
                Raise(Box(form), "OnKeyPress", e)
                Assert.True(e.Handled)
            Next
            ' Digits, dot, comma and backspace must pass through unhandled.
            For Each key As Char In "7.," & vbBack
                Dim e As New KeyPressEventArgs(key)
                Raise(Box(form), "OnKeyPress", e)
                Assert.False(e.Handled)
            Next
        End Using
    End Sub

    <Theory, MemberData(NameOf(Programs))>
    Public Sub SobreShowsTheProgramsVersionAndOkClosesIt(ByVal formType As Type)
        Using form As Form = Shown(formType)
            MenuItem(form, "Sobre").PerformClick()
            ' The about box is found among the open forms by name, so it must still be open after
            ' the menu click returns.
            Dim about As Form = Application.OpenForms("AboutBox1")
            ' The label must show the version of the program's own assembly, not the test
            ' runner's.
            Assert.Equal("Versão " & formType.Assembly.GetName().Version.ToString(), about.Controls("lblVersion").Text)
            Button(about, "OK").PerformClick()
            Assert.True(about.IsDisposed)
        End Using
    End Sub

    <Theory, MemberData(NameOf(Programs))>
    Public Sub ExibirCalculadoraStartsCalcFromButtonAndMenu(ByVal formType As Type)
        ' A fresh temp folder holds a script named calc.exe that appends one line to the log per
        ' run. It is put first on PATH so that a start of calc.exe resolved through PATH runs it.
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim log As String = Path.Combine(folder, "ran")
        File.WriteAllText(Path.Combine(folder, "calc.exe"), "#!/bin/sh" & vbLf & "echo ran >> '" & log & "'" & vbLf)
        ' Without the execute bit the shell could not run the script.
        Process.Start("chmod", "+x " & Path.Combine(folder, "calc.exe")).WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder & ":" & oldPath)
        Try
            Using form As Form = Shown(formType)
                Button(form, "Exibir Calculadora").PerformClick()
                MenuItem(form, "Exibir Calculadora").PerformClick()
                ' Starts are asynchronous, so the loop waits up to 100 × 100 ms = 10 s for two
                ' lines, one from the button and one from the menu.
                For i As Integer = 1 To 100
                    If File.Exists(log) AndAlso File.ReadAllLines(log).Length = 2 Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                Assert.Equal(2, File.ReadAllLines(log).Length)
            End Using
        Finally
            ' PATH is restored even when an assertion fails, so later tests see the original
            ' value.
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
    End Sub

    <Theory>
    <InlineData("NumberFactors.exe", "Version")>
    <InlineData("Fatoracao.exe", "Vers.*o")>
    Public Sub StartsTitledWithTheVersionAndSairEndsIt(ByVal exe As String, ByVal version As String)
        ' Mono writes the title's UTF-8 bytes into WM_NAME, which xdotool reads: "ã" is matched by ".*".
        ' Lets the runner's own X requests, such as its closed forms' windows going, reach the display.
        Application.DoEvents()
        ' The program is started twice: once closed by the Sair button, once through the menu.
        For Each viaMenu As Boolean In {False, True}
            Dim program As Process = Process.Start(New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe)) With {.UseShellExecute = False})
            Try
                Assert.NotNull(WindowNamed("^Calculadora de Fatores - " & version & ": 1\.0\.0\.0$"))
                If viaMenu Then
                    ' The click at 20,8 opens the first menu. After a 1 s wait, Up then Return
                    ' must select the item that ends the program.
                    Xdotool("mousemove --window " & WindowNamed("^MenuStrip1$") & " 20 8 click 1 sleep 1 key Up Return")
                Else
                    ' The button is found as its own X window named by its text.
                    Xdotool("mousemove --window " & WindowNamed("^Sair$") & " 10 10 click 1")
                End If
                ' WaitForExit returns False after 20 s if the program is still running, failing
                ' the test.
                Assert.True(program.WaitForExit(20000))
            Finally
                ' Killing a program that is still running keeps it from lingering into the next
                ' pass or the next test.
                If Not program.HasExited Then program.Kill()
            End Try
        Next
    End Sub

End Class
