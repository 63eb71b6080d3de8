''' <summary>
''' Lists every integer divisor of the number typed in txtNumero in lstFatores and shows how many
''' there are in lblmsg. The button, the Enter key in the text box and the menu item all run the
''' same calculation in cmdCalcular_Click. Any edit to the text clears the list and the message, so
''' old results never sit beside new input. Other handlers close the program, open the system
''' calculator or show the about box.
''' </summary>
Public Class Form1

    Private Sub cmdCalcular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalcular.Click

        Try
            Dim resto As Double
            Dim num As Double
            ' CShort limits the loops to the Short range in either direction; a larger number overflows
            ' there and ends in the Catch.
            Dim f As Integer

            If txtNumero.Text.Equals("") = False Then

                ' The text is converted to Double implicitly. Text such as "1.2.3" or a lone comma
                ' cannot be converted, and the conversion error ends in the Catch.
                num = txtNumero.Text

                'num(>) numero positivo , num(<) numero negativo
                If num < 0 Then

                    lstFatores.Items.Clear()

                    'checar fatores negativos
                    For f = -1 To CShort(num) Step -1
                        ' For num = -6, f runs from -1 down to -6 and the remainder is zero for
                        ' -1, -2, -3 and -6, so four factors are listed.
                        resto = num Mod f

                        'se resto for 0, é fator
                        If (resto = 0) Then
                            lstFatores.Items.Add(f)
                        End If

                    Next f
                ElseIf num > 0 Then


                    lstFatores.Items.Clear()
                    'checar fatores positivos
                    For f = 1 To CShort(num) Step +1
                        ' For num = 12, f runs from 1 to 12 and adds 1, 2, 3, 4, 6 and 12, so the
                        ' label reads "6 fatores."
                        resto = num Mod f

                        'se resto for 0 , é fator
                        If (resto = 0) Then
                            lstFatores.Items.Add(f)
                        End If
                    Next f
                Else
                    lstFatores.Items.Clear()
                    ' This item is a message, not a factor, so the label line forces the count to
                    ' 0 when num is 0.
                    lstFatores.Items.Add("O número zero não possui fatores")

                End If
            Else
                MsgBox("Informe um número a ser calculado.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Informe um valor")
            End If
            ' This also runs after the empty-input message box, where num stays 0, so the label
            ' shows "0 fatores."
            lblmsg.Text = If(num = 0, 0, lstFatores.Items.Count).ToString + " fatores."

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Calculadora de Fatores - Versão: " & My.Application.Info.Version.ToString
    End Sub

    Private Sub txtNumero_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumero.KeyPress

        ' Only digits, backspace, period and comma get through, so a minus sign cannot be typed.
        ' Enter is also marked handled here but still starts the calculation below.
        If (Char.IsNumber(e.KeyChar) = False) And (e.KeyChar <> vbBack) And (e.KeyChar <> ".") And (e.KeyChar <> ",") Then
            e.Handled = True
        End If
        If e.KeyChar = vbCr Then
            cmdCalcular_Click(sender, e)
        End If
    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        ' End stops the whole process right after the form closes, along with any other open form.
        Me.Close()
        End
    End Sub

    Private Sub cmdCalculadora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculadora.Click
        Shell("calc.exe", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub CalculaFatoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculaFatoresToolStripMenuItem.Click
        cmdCalcular_Click(sender, e)
    End Sub

    Private Sub SairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SairToolStripMenuItem.Click
        Me.Close()
        End
    End Sub

    Private Sub ExibeCalculadoraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExibeCalculadoraToolStripMenuItem.Click
        Shell("calc.exe", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub txtNumero_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumero.Click
        ' Emptying the text raises TextChanged, which clears the list and the label.
        txtNumero.Text = ""
    End Sub

    Private Sub SobreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SobreToolStripMenuItem.Click
        ' Show opens the about box without blocking this form.
        AboutBox1.Show()
    End Sub

    Private Sub txtNumero_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumero.TextChanged
        lblmsg.Text = ""
        lstFatores.Items.Clear()
    End Sub


End Class
