''' <summary>
''' Two handlers each build a two-decimal rounding formula from one numeric control's value,
''' evaluate it with the calc manager, and write the result to a paired control; any error is shown
''' in a message box.
''' </summary>
Public Class FrmCalc

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click

        Try

            Dim formula As String = ""

            ' Zeroing first means a failed calculation leaves 0 shown, not a stale result.
            NumUp2.Value = 0
            ' Invariant culture keeps '.' as the decimal separator, so the value's separator
            ' cannot be confused with the argument comma; 2.341 gives "roundup(2.341,2)", expected
            ' 2.35.
            formula = "roundup(" & Convert.ToString(NumUp1.Value, Globalization.CultureInfo.InvariantCulture) & ",2)"
            NumUp2.Value = UltraCalcManager1.Calculate(formula)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click

        Try

            Dim formula As String = ""

            numDown2.Value = 0
            ' Same pattern rounding toward zero: 2.349 gives "rounddown(2.349,2)", expected 2.34.
            formula = "rounddown(" & Convert.ToString(numDown1.Value, Globalization.CultureInfo.InvariantCulture) & ",2)"
            numDown2.Value = UltraCalcManager1.Calculate(formula)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
End Class
