''' <summary>
''' Keeps a tolerance width, in multiples of sigma, alongside the percentage of a normal
''' distribution it covers, and converts each edited box into the other. Confirming saves the width
''' to settings, then updates the frmCalc rows flagged 3 and recalculates.
''' </summary>
Public Class frmTolWidth

	Public gdblTolWidth As Double = 0

	Private Sub frmTolWidth_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated

		gdblTolWidth = My.Settings.TolWidth

		edtTolWidth.Text = gdblTolWidth

		' Covered share is 2*CDF(k/2)-1; width 6 gives half-width 3, so 2*0.99865-1 = 99.73%.
		edtTolArea.Text = Format((2 * NormCDF(CDbl(edtTolWidth.Text) / 2, 0, 1) - 1) * 100, "#0.#####")

		edtTolWidth.Focus()
		edtTolWidth.SelectAll()

	End Sub

	Private Sub edtTolWidth_TextChanged(sender As Object, e As System.EventArgs) Handles edtTolWidth.TextChanged

		' The Focused checks mean only the box the user types in drives a conversion, so the other
		' box's programmatic update does not convert back.
		If IsNumeric(edtTolWidth.Text) And edtTolWidth.Focused Then

			edtTolArea.Text = Format((2 * NormCDF(CDbl(edtTolWidth.Text) / 2, 0, 1) - 1) * 100, "#0.#####")

			gdblTolWidth = CDbl(edtTolWidth.Text)

		End If

		If IsNumeric(edtTolWidth.Text) Then

			lblTolWidth2.Text = "s = " & Chr(177) & Format(CDbl(edtTolWidth.Text) / 2, "#0.##") & "s"

		Else

			lblTolWidth2.Text = "s = " & Chr(177) & "k*s"

		End If

	End Sub

	Private Sub edtTolArea_TextChanged(sender As Object, e As System.EventArgs) Handles edtTolArea.TextChanged

		If IsNumeric(edtTolArea.Text) And edtTolArea.Focused Then

			' Inverse of the area formula: 99.73% gives NormINV(0.99865) ≈ 3, doubled to width 6.
			gdblTolWidth = NormINV((CDbl(edtTolArea.Text) / 100 + 1) / 2, 0, 1) * 2
			edtTolWidth.Text = Format(gdblTolWidth, "#0.#####")

		End If

	End Sub

	Private Sub btnTolWidth_Click(sender As System.Object, e As System.EventArgs) Handles btnTolWidth.Click

		My.Settings.TolWidth = gdblTolWidth

		Call Me.Close()

		'Berechnungen

		Dim i As Integer

		For i = 0 To My.Settings.IDMax - gintIDMin
			If frmCalc.adblValue(7, i) = 3 Then
				frmCalc.adblValue(11, i) = My.Settings.TolWidth ^ 2
				' Column 12 becomes the absolute difference of columns 2 and 3 divided by the
				' width, since column 11 holds its square.
				frmCalc.adblValue(12, i) = Math.Abs(frmCalc.adblValue(2, i) - frmCalc.adblValue(3, i)) / Math.Sqrt(frmCalc.adblValue(11, i))
			End If
		Next


		Call frmCalc.Calc()

	End Sub

End Class
