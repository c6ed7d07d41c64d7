''' <summary>
''' Converts a decimal number to hex, and builds a color from red, green and blue values. The color
''' is shown three ways: as a spaced hex triplet, as 0–1 fractions in the hmt boxes, and as a
''' preview swatch. All color output comes from rgbC_Click. The sliders write the R, G and B boxes,
''' and those boxes' TextChanged handlers, the byte-order check box and form load each call
''' rgbC.PerformClick, so any change recomputes everything. btnCopy builds the same hex without
''' spaces for the clipboard, and while the form is not yet Visible, rgbC's checks and error handler
''' show no messages.
''' </summary>
Public Class Form1
    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        If IsNumeric(txtConv.Text) Then
            ' The length check runs before CInt, so only text of at most eight characters is
            ' converted; a whole number up to 99999999 fits easily in Integer.
            If Len(txtConv.Text) < 9 Then
                If CInt(txtConv.Text) >= 0 Then
                    ' Hex gives uppercase digits with no padding, so a one-digit result gets a
                    ' leading zero: 10 gives "A", shown as "0A". Longer results stay as they are:
                    ' 255 gives "FF" and 4096 gives "1000".
                    If Len(Hex(txtConv.Text)) = 1 Then
                        txtHex.Text = "0" & Hex(txtConv.Text)
                    Else
                        txtHex.Text = Hex(txtConv.Text)
                    End If
                Else
                    MsgBox("Make sure your value is positive.", MsgBoxStyle.Critical, "Hex Converter")
                End If
            Else
                MsgBox("Make sure your value is less than nine digits.", MsgBoxStyle.Critical, "Hex Converter")
            End If
        Else
            MsgBox("Make sure your value is an actual number.", MsgBoxStyle.Critical, "Hex Converter")
        End If
    End Sub

    Private Sub TBred_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBred.Scroll
        ' Assigning txtR.Text raises txtR_TextChanged, which reruns the rgbC conversion, so
        ' dragging refreshes the hex, the HMT fractions and the preview at once; a slider value of
        ' 5 writes 120.
        txtR.Text = TBred.Value * 24 '4*6 = 24
    End Sub

    Private Sub TBgreen_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBgreen.Scroll
        txtG.Text = TBgreen.Value * 24 '4*6 = 24
    End Sub

    Private Sub TBblue_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBblue.Scroll
        ' Scaled by 24 like the red and green sliders, and it feeds rgbC through txtB_TextChanged
        ' in the same way.
        txtB.Text = TBblue.Value * 24
    End Sub

    Private Sub rgbC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rgbC.Click
        On Error GoTo idiotnumb

        ' Like idiotnumb, this stays silent while the form is not yet shown.
        If Visible And Not (IsNumeric(txtR.Text) And IsNumeric(txtG.Text) And IsNumeric(txtB.Text)) Then
            MsgBox("Make sure your values are numbers", MsgBoxStyle.Critical, "Conversion Error")
            Exit Sub
        End If

        ' With late binding the text is converted to a number for the comparison.
        If txtR.Text > 255 Or txtG.Text > 255 Or txtB.Text > 255 Then
            MsgBox("Make sure your RGB values are from 0 to 255", MsgBoxStyle.Critical, "Conversion Error")
            Exit Sub
        End If

        If txtR.Text < 0 Or txtG.Text < 0 Or txtB.Text < 0 Then
            MsgBox("Make sure your RGB values are from 0 to 255", MsgBoxStyle.Critical, "Conversion Error")
            Exit Sub
        End If

        If Len(txtR.Text) = 0 Or Len(txtG.Text) = 0 Or Len(txtB.Text) = 0 Then
            MsgBox("Make sure you have all of the numbers filled", MsgBoxStyle.Critical, "Conversion Error")
            Exit Sub
        End If


        ' Values 0–15 give a single hex digit, so each branch pads exactly the components that
        ' need a zero; the branches cover every combination of the three. For R=5, G=200, B=16,
        ' Hex gives "5", "C8" and "10", only R is short, and the result is "05 C8 10".
        If CheckBox1.Checked = False Then
            If Len(Hex(txtR.Text)) = 1 And Len(Hex(txtG.Text)) = 1 And Len(Hex(txtB.Text)) = 1 Then
                txtRGBHex.Text = "0" & Hex(txtR.Text) & " 0" & Hex(txtG.Text) & " 0" & Hex(txtB.Text)
            ElseIf Len(Hex(txtR.Text)) = 1 And Len(Hex(txtG.Text)) = 1 Then
                txtRGBHex.Text = "0" & Hex(txtR.Text) & " 0" & Hex(txtG.Text) & " " & Hex(txtB.Text)
            ElseIf Len(Hex(txtR.Text)) = 1 And Len(Hex(txtB.Text)) = 1 Then
                txtRGBHex.Text = "0" & Hex(txtR.Text) & " " & Hex(txtG.Text) & " 0" & Hex(txtB.Text)
            ElseIf Len(Hex(txtG.Text)) = 1 And Len(Hex(txtB.Text)) = 1 Then
                txtRGBHex.Text = Hex(txtR.Text) & " 0" & Hex(txtG.Text) & " 0" & Hex(txtB.Text)
            ElseIf Len(Hex(txtR.Text)) = 1 Then
                txtRGBHex.Text = "0" & Hex(txtR.Text) & " " & Hex(txtG.Text) & " " & Hex(txtB.Text)
            ElseIf Len(Hex(txtG.Text)) = 1 Then
                txtRGBHex.Text = Hex(txtR.Text) & " 0" & Hex(txtG.Text) & " " & Hex(txtB.Text)
            ElseIf Len(Hex(txtB.Text)) = 1 Then
                txtRGBHex.Text = Hex(txtR.Text) & " " & Hex(txtG.Text) & " 0" & Hex(txtB.Text)
            Else
                txtRGBHex.Text = Hex(txtR.Text) & " " & Hex(txtG.Text) & " " & Hex(txtB.Text)
            End If
        Else
            ' Checked reverses the byte order to blue, green, red, so the same values give "10 C8
            ' 05". The conditions test the components in a different order than above, but each
            ' branch still pads the component it checks.
            If Len(Hex(txtR.Text)) = 1 And Len(Hex(txtG.Text)) = 1 And Len(Hex(txtB.Text)) = 1 Then
                txtRGBHex.Text = "0" & Hex(txtB.Text) & " 0" & Hex(txtG.Text) & " 0" & Hex(txtR.Text)
            ElseIf Len(Hex(txtB.Text)) = 1 And Len(Hex(txtG.Text)) = 1 Then
                txtRGBHex.Text = "0" & Hex(txtB.Text) & " 0" & Hex(txtG.Text) & " " & Hex(txtR.Text)
            ElseIf Len(Hex(txtR.Text)) = 1 And Len(Hex(txtB.Text)) = 1 Then
                txtRGBHex.Text = "0" & Hex(txtB.Text) & " " & Hex(txtG.Text) & " 0" & Hex(txtR.Text)
            ElseIf Len(Hex(txtG.Text)) = 1 And Len(Hex(txtR.Text)) = 1 Then
                txtRGBHex.Text = Hex(txtB.Text) & " 0" & Hex(txtG.Text) & " 0" & Hex(txtR.Text)
            ElseIf Len(Hex(txtB.Text)) = 1 Then
                txtRGBHex.Text = "0" & Hex(txtB.Text) & " " & Hex(txtG.Text) & " " & Hex(txtR.Text)
            ElseIf Len(Hex(txtG.Text)) = 1 Then
                txtRGBHex.Text = Hex(txtB.Text) & " 0" & Hex(txtG.Text) & " " & Hex(txtR.Text)
            ElseIf Len(Hex(txtR.Text)) = 1 Then
                txtRGBHex.Text = Hex(txtB.Text) & " " & Hex(txtG.Text) & " 0" & Hex(txtR.Text)
            Else
                txtRGBHex.Text = Hex(txtB.Text) & " " & Hex(txtG.Text) & " " & Hex(txtR.Text)
            End If
        End If
        ' The boxes are zeroed first, so if a later conversion raises an error and jumps to
        ' idiotnumb, each box not yet recomputed shows 0 instead of the previous color's fraction.
        hmtR.Text = 0
        hmtG.Text = 0
        hmtB.Text = 0

        ' Dividing by 255.0 maps 0–255 onto 0–1 as a Double: 255 gives 1 and 128 gives about
        ' 0.502.
        hmtR.Text = CInt(txtR.Text) / 255.0
        hmtG.Text = CInt(txtG.Text) / 255.0
        hmtB.Text = CInt(txtB.Text) / 255.0


        ' The range checks above keep each string within the 0–255 that FromArgb accepts; late
        ' binding converts each string to Integer here.
        PictureBox1.BackColor = Color.FromArgb(txtR.Text, txtG.Text, txtB.Text)

        Exit Sub
        ' Reached from any run-time error in this handler, including comparisons on non-numeric
        ' text and conversions that fail.
        idiotnumb:
        If Visible Then
            MsgBox("Make sure all of your values are integers from 0 - 255.")
        End If
    End Sub

    Private Sub txtR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtR.TextChanged
        ' Runs on every keystroke, so intermediate text such as an empty box or a lone "-"
        ' triggers rgbC's error messages while the form is shown.
        rgbC.PerformClick()
    End Sub

    Private Sub txtG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtG.TextChanged
        rgbC.PerformClick()
    End Sub

    Private Sub txtB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtB.TextChanged
        rgbC.PerformClick()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' Text that Hex cannot convert, such as an empty box, jumps to idiotnumb.
        On Error GoTo idiotnumb
        ' Cleared first, so if an error jumps to idiotnumb before SetText, the clipboard is left
        ' empty rather than holding the previous value.
        Clipboard.Clear()
        If CheckBox1.Checked = False Then
            If Len(Hex(txtR.Text)) = 1 And Len(Hex(txtG.Text)) = 1 And Len(Hex(txtB.Text)) = 1 Then
                ' Same padding rules as rgbC, but the parts are joined with no separator: R=5,
                ' G=200, B=16 copies as "05C810".
                Clipboard.SetText("0" & Hex(txtR.Text) & "0" & Hex(txtG.Text) & "0" & Hex(txtB.Text))
            ElseIf Len(Hex(txtR.Text)) = 1 And Len(Hex(txtG.Text)) = 1 Then
                Clipboard.SetText("0" & Hex(txtR.Text) & "0" & Hex(txtG.Text) & "" & Hex(txtB.Text))
            ElseIf Len(Hex(txtR.Text)) = 1 And Len(Hex(txtB.Text)) = 1 Then
                Clipboard.SetText("0" & Hex(txtR.Text) & "" & Hex(txtG.Text) & "0" & Hex(txtB.Text))
            ElseIf Len(Hex(txtG.Text)) = 1 And Len(Hex(txtB.Text)) = 1 Then
                Clipboard.SetText(Hex(txtR.Text) & "0" & Hex(txtG.Text) & "0" & Hex(txtB.Text))
            ElseIf Len(Hex(txtR.Text)) = 1 Then
                Clipboard.SetText("0" & Hex(txtR.Text) & Hex(txtG.Text) & "" & Hex(txtB.Text))
            ElseIf Len(Hex(txtG.Text)) = 1 Then
                Clipboard.SetText(Hex(txtR.Text) & "0" & Hex(txtG.Text) & "" & Hex(txtB.Text))
            ElseIf Len(Hex(txtB.Text)) = 1 Then
                Clipboard.SetText(Hex(txtR.Text) & "" & Hex(txtG.Text) & "0" & Hex(txtB.Text))
            Else
                Clipboard.SetText(Hex(txtR.Text) & "" & Hex(txtG.Text) & "" & Hex(txtB.Text))
            End If
        Else
            ' Blue, green, red order, as in rgbC: the same values copy as "10C805".
            If Len(Hex(txtR.Text)) = 1 And Len(Hex(txtG.Text)) = 1 And Len(Hex(txtB.Text)) = 1 Then
                Clipboard.SetText("0" & Hex(txtB.Text) & "0" & Hex(txtG.Text) & "0" & Hex(txtR.Text))
            ElseIf Len(Hex(txtB.Text)) = 1 And Len(Hex(txtG.Text)) = 1 Then
                Clipboard.SetText("0" & Hex(txtB.Text) & "0" & Hex(txtG.Text) & "" & Hex(txtR.Text))
            ElseIf Len(Hex(txtR.Text)) = 1 And Len(Hex(txtB.Text)) = 1 Then
                Clipboard.SetText("0" & Hex(txtB.Text) & "" & Hex(txtG.Text) & "0" & Hex(txtR.Text))
            ElseIf Len(Hex(txtG.Text)) = 1 And Len(Hex(txtR.Text)) = 1 Then
                Clipboard.SetText(Hex(txtB.Text) & "0" & Hex(txtG.Text) & "0" & Hex(txtR.Text))
            ElseIf Len(Hex(txtB.Text)) = 1 Then
                Clipboard.SetText("0" & Hex(txtB.Text) & "" & Hex(txtG.Text) & "" & Hex(txtR.Text))
            ElseIf Len(Hex(txtG.Text)) = 1 Then
                Clipboard.SetText(Hex(txtB.Text) & "0" & Hex(txtG.Text) & "" & Hex(txtR.Text))
            ElseIf Len(Hex(txtR.Text)) = 1 Then
                Clipboard.SetText(Hex(txtB.Text) & "" & Hex(txtG.Text) & "0" & Hex(txtR.Text))
            Else
                Clipboard.SetText(Hex(txtB.Text) & "" & Hex(txtG.Text) & "" & Hex(txtR.Text))
            End If
        End If
        ' Reads the clipboard back, so the message shows exactly the text that was stored.
        MsgBox("The hex value (" & Clipboard.GetText() & ") has been copied to your clipboard", MsgBoxStyle.Information, "Hex Converter")
        Exit Sub
        idiotnumb:
        MsgBox("Make sure all of your values are integers from 0 - 255.")
    End Sub

    Private Sub Form1_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested, _
        txtR.HelpRequested, hmtR.HelpRequested, txtG.HelpRequested, hmtG.HelpRequested, txtB.HelpRequested, hmtB.HelpRequested, _
        TBred.HelpRequested, TBgreen.HelpRequested, TBblue.HelpRequested, CheckBox1.HelpRequested, btnCopy.HelpRequested, rgbC.HelpRequested, _
        txtConv.HelpRequested, btnConvert.HelpRequested, txtHex.HelpRequested, CheckBox2.HelpRequested, Button1.HelpRequested, Button2.HelpRequested
        ' F1 shows the same help text as the Help button.
        ' Mono raises HelpRequested on the focused control alone and does not pass it up to the
        ' form, so each control that can hold the focus hands it on here.
        Button2.PerformClick()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the hex, HMT and preview from the initial box contents; the form is not yet
        ' Visible here, so bad starting text is handled without a message box.
        rgbC.PerformClick()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Recomputes so the displayed hex switches between RGB and BGR order at once.
        rgbC.PerformClick()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MsgBox("Created by Alex D. a.k.a. Nimbus", MsgBoxStyle.Information, "RGB Hex converter")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MsgBox("Drag the sliders to create a color, or type in values to create a specific one. The hex code will be generated below it. You can type into into a hex editor to change various colors within Halo and other things, or type [color='hex code'][/color] on many forums. To copy the hex code, press 'Copy'. The HMT values can be typed into R, G, and B floats in HMT to generate your color. The A value in HMT is for the opacity/brightness. The 'window stays on top function will keep your window from falling behind others while you copy and paste values.", MsgBoxStyle.Information, "RGB Hex converter")
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' While checked, the window stays above other windows; unchecking returns it to normal
        ' stacking.
        TopMost = CheckBox2.Checked
    End Sub
End Class
