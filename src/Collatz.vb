''' <summary>
''' Runs the Collatz sequence from a whole number the user types, lists every term, and shows the
''' term count and the largest term in the status bar; Reset clears the input, the output and the
''' labels.
''' </summary>
Public Class Collatz

    Private Sub cmdCalc_Click(sender As Object, e As EventArgs) Handles cmdCalc.Click
        Try
            Dim k As Decimal = CDec(txtInput.Text)
            Dim max As Decimal = k
            Dim length As Integer = 1

            ' Zero, negatives and fractions are rejected here, because with them the loop would
            ' never reach 1.
            If k < 1 OrElse k <> Decimal.Truncate(k) Then
                MsgBox("1以上の整数を入力してください", MsgBoxStyle.Exclamation, "エラー")
                txtInput.Focus()
                txtInput.SelectAll()
                Exit Sub
            End If

            ToolStripStatusLabelInput.Text = "Input: " & k.ToString
            txtResult.Text = CStr(k)

            'ステップ+1
            Do
                ' The body runs before the test, so input 1 still gives 4, 2, 1 and a length of 4.
                Select Case (k Mod 2)
                    Case 0 : k /= 2
                    Case 1 : k = k * 3 + 1
                End Select

                If (max < k) Then max = k

                ' length starts at 1 to count the input itself, so input 6 ends with length 9 and
                ' max 16.
                txtResult.Text &= vbNewLine & CStr(k)
                length += 1
            Loop Until k = 1

            ToolStripStatusLabelNumber.Text = "Number: " & length
            ToolStripStatusLabelMax.Text = "Max: " & CStr(max)

            txtInput.Focus()
            txtInput.SelectAll()
        Catch ex As Exception
            ' Non-numeric text rejected by CDec, or a Decimal overflow in k * 3 + 1, lands here.
            MsgBox("オーバーフロー", MsgBoxStyle.Exclamation, "エラー")
            With txtInput
                .Clear()
                .Focus()
                .SelectAll()
            End With
        End Try

    End Sub

    Private Sub cmdReset_Click(sender As Object, e As EventArgs) Handles cmdReset.Click
        txtInput.Clear()
        txtResult.Clear()
        ToolStripStatusLabelInput.Text = "Input: "
        ToolStripStatusLabelMax.Text = "Max: "
        ToolStripStatusLabelNumber.Text = "Number: "
        txtInput.Focus()
    End Sub
End Class
