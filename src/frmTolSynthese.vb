' Splits a total value T among up to six rows in proportion to each row's k, weighting by the
' row's u values. The click handler reads T, u and the six (k, u) pairs, sums k²/u² over the rows,
' derives a scale factor ALPHA, and writes ALPHA·k into six output boxes. It does nothing unless T
' and u are numeric.
Imports System.Math
Imports System.Convert

Public Class frmTolSynthese

    Private Sub btnSynth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynth.Click

        If Not (IsNumeric(edtT.Text) And IsNumeric(edtu.Text)) Then
            Exit Sub
        End If

        ' A row whose k or u text is not numeric stays at zero, so it adds nothing to the sum and
        ' its output is 0.
        Dim k(6) As Double
        Dim u(6) As Double

        If (IsNumeric(edtk1.Text) And IsNumeric(edtu1.Text)) Then
            k(0) = ToDouble(edtk1.Text)
            u(0) = ToDouble(edtu1.Text)
        End If

        If (IsNumeric(edtk2.Text) And IsNumeric(edtu2.Text)) Then
            k(1) = ToDouble(edtk2.Text)
            u(1) = ToDouble(edtu2.Text)
        End If

        If (IsNumeric(edtk3.Text) And IsNumeric(edtu3.Text)) Then
            k(2) = ToDouble(edtk3.Text)
            u(2) = ToDouble(edtu3.Text)
        End If

        If (IsNumeric(edtk4.Text) And IsNumeric(edtu4.Text)) Then
            k(3) = ToDouble(edtk4.Text)
            u(3) = ToDouble(edtu4.Text)
        End If

        If (IsNumeric(edtk5.Text) And IsNumeric(edtu5.Text)) Then
            k(4) = ToDouble(edtk5.Text)
            u(4) = ToDouble(edtu5.Text)
        End If

        If (IsNumeric(edtk6.Text) And IsNumeric(edtu6.Text)) Then
            k(5) = ToDouble(edtk6.Text)
            u(5) = ToDouble(edtu6.Text)
        End If

        Dim ALPHA As Double
        Dim i As Integer

        ALPHA = 0

        For i = 0 To 5

            Console.WriteLine("k(" & i & ") = " & k(i) & _
                              "u(" & i & ") = " & u(i))

            ' Rows with u equal to zero are skipped, which avoids dividing by zero in the term.
            If (u(i) <> 0) Then
                ALPHA = ALPHA + k(i) ^ 2 / (u(i) ^ 2)
            End If
        Next

        ' Example: T=2, u=1 and two rows with k=1, u=1 give a sum of 2, a square root of 1.414,
        ' and ALPHA = 2/1.414 = 1.414.
        ALPHA = ToDouble(edtT.Text) / (ToDouble(edtu.Text) * Sqrt(ALPHA))

        ' Each output is ALPHA scaled by its own row's k, so in the example T1 and T2 both become
        ' 1.414 and the other four are 0.
        edtT1.Text = CStr(ALPHA * k(0))
        edtT2.Text = CStr(ALPHA * k(1))
        edtT3.Text = CStr(ALPHA * k(2))
        edtT4.Text = CStr(ALPHA * k(3))
        edtT5.Text = CStr(ALPHA * k(4))
        edtT6.Text = CStr(ALPHA * k(5))

    End Sub

End Class
