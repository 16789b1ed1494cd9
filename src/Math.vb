''' <summary>
''' Turns a horizontal field of view in degrees into a vertical one, using the screen's
''' height-to-width ratio, and shows the rounded result. It then scales that value into fovTop and
''' fovLeft entries. It reads the file named in textBox1, swaps in both entries with regular
''' expressions, and writes the whole text back. Any error ends at one message.
''' </summary>
Module Math
    Sub mathcalc()
        On Error GoTo MathError

        Dim i As System.Globalization.NumberFormatInfo
        i = New System.Globalization.CultureInfo("en-US", False).NumberFormat

        Dim fovstring, widthstring, heightstring, gfovstring, alphafovstring, afovstring, awidestring, aheightstring, fovleftstring As String
        fovstring = MainForm.bxwFov.Text
        widthstring = MainForm.bxWidth.Text
        heightstring = MainForm.bxHeight.Text
        Dim fovrad As String = CDbl(fovstring) / (180 / System.Math.PI)
        ' Uses vertical = 2·atan(tan(h/2)·height/width); for example, 90 degrees at 1920x1080
        ' gives 2·atan(0.5625) ≈ 1.0248 rad, about 59 degrees after rounding.
        gfovstring = 2 * System.Math.Atan(System.Math.Tan(fovrad / 2) * (CDbl(heightstring) / CDbl(widthstring)))
        alphafovstring = System.Math.Round(CDbl(gfovstring) * (180 / System.Math.PI), 0)
        MainForm.testbx1.Text = alphafovstring
        awidestring = MainForm.awide.Text
        aheightstring = MainForm.ahigh.Text
        afovstring = (0.0174) * (CDbl(alphafovstring))
        ' fovLeft is fovTop multiplied by the awide/ahigh ratio.
        fovleftstring = (afovstring / CDbl(aheightstring)) * CDbl(awidestring)

        Dim fovText, fovTextTwo As String
        fovText = "fovTop=" & System.Math.Round(CDbl(afovstring), 2) & ";"
        fovTextTwo = "fovLeft=" & System.Math.Round(CDbl(fovleftstring), 2) & ";"

        ' Under cultures with a comma decimal separator the rounded numbers render like "1,03", so
        ' commas become dots before writing.
        If System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator <> "." Then
            fovText = fovText.Replace(",", ".")
            fovTextTwo = fovTextTwo.Replace(",", ".")
        End If


        Dim filename As String
        filename = MainForm.textBox1.Text
        Dim fso As Object, f As Object, sText As String, ofovone, ofovtwo As String
        fso = CreateObject("Scripting.FileSystemObject")
        f = fso.OpenTextFile(filename, 1)
        sText = f.ReadAll
        f.Close()
        ofovone = System.Text.RegularExpressions.Regex.Replace(sText, "fovTop=.*\;", fovText)
        ofovtwo = System.Text.RegularExpressions.Regex.Replace(ofovone, "fovLeft=.*\;", fovTextTwo)
        ' Mode 2 opens the file for writing, replacing its previous contents with the edited text.
        f = fso.OpenTextFile(filename, 2)
        f.WriteLine(ofovtwo)
        f.Close()
        MsgBox("Arma Updated with FOV of " & fovstring & " degrees!")

        Exit Sub
MathError:
        ' Reached when, for example, a box holds non-numeric text that CDbl rejects, or the file
        ' cannot be opened.
        MsgBox("Check your settings!")
    End Sub
End Module
