' Lists the whole-number divisors of the number typed into txtNumber in lstFactors. The Find
' button, the Find Factors menu item and the Enter key all run the same click handler, which
' clears the list before filling it. Other handlers put the application version in the title,
' close the program, open the Windows calculator, show the about box and blank the text box when
' it is clicked.
Imports System.Math

Public Class Form1

    Private Sub cmdFindFactors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindFactors.Click
        Try
            Dim x As Integer
            Dim y As Double
            If txtNumber.Text <> "" Then
                ' CDbl throws on non-numeric text, and CShort below throws for values outside the
                ' Short range; both exceptions are caught and their message is shown.
                y = CDbl(txtNumber.Text)
                If y < 0 Then
                    lstFactors.Items.Clear()
                    ' Counts down from -1 to the number, so -6 lists -1, -2, -3 and -6.
                    For x = -1 To CShort(y) Step -1
                        If y Mod x = 0 Then lstFactors.Items.Add(x)
                    Next
                ElseIf y > 0 Then
                    lstFactors.Items.Clear()
                    ' For 12, x runs from 1 to 12 and the Mod test keeps 1, 2, 3, 4, 6 and 12.
                    For x = 1 To CShort(y)
                        If y Mod x = 0 Then lstFactors.Items.Add(x)
                    Next
                Else
                    lstFactors.Items.Clear()
                    lstFactors.Items.Add("O número zero não possui fatores")
                End If
            Else
                ' Empty input leaves the previous list unchanged.
                MsgBox("Informe um número a ser calculado.", MsgBoxStyle.Critical, "Informe um valor")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "Calculadora de Fatores - Version: " & My.Application.Info.Version.ToString


    End Sub

    Private Sub txtNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumber.KeyPress

        If e.KeyChar = vbCr Then
            ' Enter reuses the button handler and passes it the key event arguments, which it
            ' never reads.
            Call cmdFindFactors_Click(sender, e)
        End If

    End Sub

    Private Sub cmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnd.Click
        ' End stops the whole process after the form closes.
        Me.Close()
        End
    End Sub


    Private Sub cmdCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalc.Click
        Shell("calc.exe", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub FindFactorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindFactorsToolStripMenuItem.Click
        Call cmdFindFactors_Click(sender, e)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
        End
    End Sub

    Private Sub LaunchCalcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LaunchCalcToolStripMenuItem.Click
        Shell("calc.exe", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub txtNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumber.Click
        ' limpa a caixa de texto quando clicada
        txtNumber.Text = ""
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

End Class
