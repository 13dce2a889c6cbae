' Builds a one-page PDF data sheet for the selected dehumidifier model from the form's current
' control values and the shared VarCom results, then writes it to the Desktop. ButtonPDF_Click
' draws everything at fixed point coordinates with PDFsharp, in this order: header logo and title,
' footer, model picture, a two-column technical table, and a diagram of air-state boxes placed
' around a frame picture. The model combo index picks the picture and decides whether regeneration
' air gets its own box (index above 1) or shares the process-air box (index 0 or 1). VarCom must
' already hold a finished calculation, and for electric or gas regeneration the click also writes
' one VarCom field. Saving comes only after the whole page is drawn; an existing or locked file
' leads to a dialog or an early exit.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "Button PDF Click"

    ''' <summary>
    ''' Runs top to bottom and returns early only at the save stage. The font, line and im variables
    ''' are reassigned section after section. Each section must therefore set its own style before
    ''' drawing, or it inherits whatever the previous section left behind.
    ''' </summary>
    Private Sub ButtonPDF_Click(sender As Object, e As EventArgs) Handles ButtonPDF.Click

        ' Codice PDF del BUTTON 
        ' Creazione file PDF
        Dim DryAirFlow As String

        ' The resolver may be set only once, before PDFsharp first looks a font up.
        If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then
            PdfSharp.Fonts.GlobalFontSettings.FontResolver = New PdfFontResolver
        End If


        ' The metadata title uses the same Model_Project pattern as the file name built at the
        ' end, so the document title matches its file name.
        Dim pdf = New PdfSharp.Pdf.PdfDocument
        With pdf
            .Info.Title = ComboBoxModel.Text & "_" & TxtProjectName.Text
            .Info.Subject = "AD Calculator 2017"
            .Info.Creator = "AirDry"
            .Info.Author = "CYRANIA"
        End With


        ' Declare a PDF page
        Dim page As PdfSharp.Pdf.PdfPage


        ' Only this one page is added. Every coordinate below is in points measured from the
        ' page's top-left corner, with y growing downward.
        page = pdf.AddPage
        Dim graphic As PdfSharp.Drawing.XGraphics
        ' This graphics object is bound to the page, and all drawing below goes through it until
        ' the document is saved.
        graphic = PdfSharp.Drawing.XGraphics.FromPdfPage(page)


        Dim line As New PdfSharp.Drawing.XPen(PdfSharp.Drawing.XColors.Black, 1.0)
        ' Header and footer rules are inset 30 points from both edges of the actual page width.
        ' The header rule at y 90 sits just below the logo band, which runs from 25 to 87.
        graphic.DrawLine(line, 30, 90, page.Width.Point - 30, 90)
        graphic.DrawLine(line, 30, 790, page.Width.Point - 30, 790)

        ' Load the image from file
        Dim im As PdfSharp.Drawing.XImage
        ' The relative path resolves against the process working directory. If the file is missing
        ' there, FromFile throws and the click ends before anything is saved; the same holds for
        ' every image loaded below.
        im = PdfSharp.Drawing.XImage.FromFile("images/logo-alta.jpg")
        graphic.DrawImage(im, 30, 25, 125, 62)

        Dim Testo1 As String
        Dim font As PdfSharp.Drawing.XFont
        Testo1 = My.Application.Info.Title & " Version " & _
            $"{My.Application.Info.Version.Major}" & "." & _
            $"{My.Application.Info.Version.Minor}" & "." & _
            $"{My.Application.Info.Version.Build}"

        font = New PdfSharp.Drawing.XFont("Arial", 14, PdfSharp.Drawing.XFontStyle.Bold)
        ' The rectangle runs from x 175 to 555 and y 25 to 87, the same vertical band as the logo,
        ' so the centered title sits beside the logo and is centered both ways inside that box.
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(175, 25, 380, 62), _
                           PdfSharp.Drawing.XStringFormats.Center)


        ' This 9-point regular font serves both footer lines below.
        font = New PdfSharp.Drawing.XFont("Arial", 9, PdfSharp.Drawing.XFontStyle.Regular)
        Testo1 = "CYRANIA DryAir Solution - WWW.DEHUMIDIFIER-VENDOR.EXAMPLE - info@dehumidifier-vendor.example - " & My.Application.Info.Copyright
        ' A full-page-width rectangle with TopCenter centers the text horizontally. The second
        ' footer line starts 10 points lower, at 802.
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(0, 792, page.Width.Point, 40), _
                           PdfSharp.Drawing.XStringFormats.TopCenter)

        Testo1 = "Data and dimensions may change without notice, check with the CYRANIA technical office."
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(0, 802, page.Width.Point, 30), _
                           PdfSharp.Drawing.XStringFormats.TopCenter)

        ' Groups of combo indices share one picture, each with its own position and size. Any
        ' index not listed, such as -1 when nothing is selected or anything above 36, draws no
        ' picture and leaves the area blank.
        Select Case ComboBoxModel.SelectedIndex
            Case 0, 1
                im = PdfSharp.Drawing.XImage.FromFile("images/ADS150_1_logo.jpg")
                graphic.DrawImage(im, 350, 152, 190, 140)
            Case 2, 3
                im = PdfSharp.Drawing.XImage.FromFile("images/AD150-300_1_logo.jpg")
                graphic.DrawImage(im, 350, 152, 190, 140)
            Case 4, 5
                im = PdfSharp.Drawing.XImage.FromFile("images/AD600_1_logo.jpg")
                graphic.DrawImage(im, 350, 152, 190, 140)
            Case 6, 7
                im = PdfSharp.Drawing.XImage.FromFile("images/AD800_1_logo.jpg")
                graphic.DrawImage(im, 350, 152, 175, 153)
            Case 8, 9, 10, 11, 12, 13, 14, 15
                im = PdfSharp.Drawing.XImage.FromFile("images/AD1025_1_logo.jpg")
                graphic.DrawImage(im, 330, 152, 219, 153)
            Case 16, 17, 18
                im = PdfSharp.Drawing.XImage.FromFile("images/AD4050_1_logo.jpg")
                graphic.DrawImage(im, 330, 152, 204, 164)
            Case 19, 20, 21, 22, 23, 24
                im = PdfSharp.Drawing.XImage.FromFile("images/AD7090_1_logo.jpg")
                graphic.DrawImage(im, 350, 152, 204, 153)
            Case 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36
                im = PdfSharp.Drawing.XImage.FromFile("images/ADP3090_1_logo.jpg")
                graphic.DrawImage(im, 330, 132, 241, 175)
        End Select


        font = New PdfSharp.Drawing.XFont("Arial", 12, PdfSharp.Drawing.XFontStyle.Bold)
        Testo1 = "Project name: " & TxtProjectName.Text

        ' A zero-size rectangle with TopLeft alignment places the text's top-left corner at the
        ' given point. Every table and diagram label below uses this pattern.
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 100, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        '=========================================================
        Dim TipoDeshum As String
        ' The suffix letter E, G or V is appended to the model text in the title. For example, gas
        ' regeneration turns "XY" into "XYG".
        If RadioButtonRegEle.Checked Then
            TipoDeshum = "E"
            ' Copies the supply value into the field that the regeneration-power row prints later.
            ' The change stays in shared VarCom after the click. Steam mode leaves that field
            ' exactly as it was already computed.
            VarCom.ReactivationPowerSteam = VarCom.ReactvationPowerSupply

        ElseIf RadioButtonRegGas.Checked Then
            TipoDeshum = "G"
            VarCom.ReactivationPowerSteam = VarCom.ReactvationPowerSupply
        Else
            TipoDeshum = "V"
        End If
        Testo1 = "Dehumidifier: " & ComboBoxModel.Text & TipoDeshum
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 136, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        font = New PdfSharp.Drawing.XFont("Arial", 10, PdfSharp.Drawing.XFontStyle.Bold)
        Testo1 = "Technical data:"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 156, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)


        ' With the override box ticked, the control value is printed instead of the computed text.
        If CheckBox1.Checked Then
            DryAirFlow = $"{ChangeDryAirFlow.Value}"
        Else
            DryAirFlow = TxtDryAirFlow.Text
        End If
        font = New PdfSharp.Drawing.XFont("Arial", 10, PdfSharp.Drawing.XFontStyle.Regular)
        Testo1 = "Dry air flow:"
        ' ValoreNum holds the right-column string for each table row in turn.
        Dim ValoreNum As String = DryAirFlow & " m3/h"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 170, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        ' Bold marks an override that differs from the computed flow. For example, text "1200"
        ' with a control value of 1500 prints "1500 m3/h" in bold. Val reads the leading number
        ' and gives 0 for text that is not numeric.
        If CheckBox1.Checked And Val(TxtDryAirFlow.Text) <> ChangeDryAirFlow.Value Then
            font = New PdfSharp.Drawing.XFont("Arial", 10, PdfSharp.Drawing.XFontStyle.Bold)
        End If
        graphic.DrawString(ValoreNum, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(200, 170, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        ' Resetting to regular is required here, or a bold font left over from the dry-air-flow
        ' value would carry into every following row.
        font = New PdfSharp.Drawing.XFont("Arial", 10, PdfSharp.Drawing.XFontStyle.Regular)
        Testo1 = "Static pressure:"
        ValoreNum = VarCom.StaticPressProcess & " Pa"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 181, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        graphic.DrawString(ValoreNum, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(200, 181, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        ' Both "Static pressure" rows share one label and are told apart only by position. The
        ' first follows the dry (process) flow and the second follows the wet (regeneration) flow.
        Testo1 = "Wet air flow:"
        ValoreNum = TxtReactAirFlow.Text & " m3/h"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 192, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        graphic.DrawString(ValoreNum, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(200, 192, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = "Static pressure:"
        ValoreNum = VarCom.StaticPressRegen & " Pa"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 203, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        graphic.DrawString(ValoreNum, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(200, 203, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        Testo1 = "Maximum power absorbed:"
        ValoreNum = TxtPowerSupply.Text & " kW"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 214, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        graphic.DrawString(ValoreNum, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(200, 214, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        ' The label and value format depend on the regeneration mode, checked in the same order as
        ' the suffix letter above.
        If RadioButtonRegEle.Checked Then
            Testo1 = "Regeneration power:"
            ValoreNum = VarCom.ReactivationPowerSteam.ToString & " kW"
        ElseIf RadioButtonRegGas.Checked Then
            'ReactivationPowerSteam  Smaltimento Calore Rigenerazione
            Testo1 = "Regeneration power (GAS):"
            ' Str always uses "." as the decimal point and adds a leading space for non-negative
            ' numbers, while ToString follows the current culture. For example, 12 and 3.5 give
            ' "12 kW | 3.5 m3/h".
            ValoreNum = VarCom.ReactivationPowerSteam.ToString & " kW |" & Str(VarCom.ReactivationFlowGas) & " m3/h"
        Else
            Testo1 = "Regeneration power (Steam):"  'ReactivationPowerSteam  Smaltimento Calore Rigenerazione
            ' The steam line joins three values: power, gauge pressure from the steam control and
            ' steam flow. For example, 20, 6 and 30 give "20 kW | 6 Bar(g) | 30Kg/h".
            ValoreNum = VarCom.ReactivationPowerSteam.ToString & " kW |" & Str(ChangeSteamBar.Value) & " Bar(g) | " & VarCom.ReactivationFlowSteam.ToString & "Kg/h"
        End If
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 225, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        graphic.DrawString(ValoreNum, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(200, 225, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        Testo1 = "Power supply:"
        ' The value is printed as stored, with no unit added.
        ValoreNum = VarCom.PowerSupply
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 236, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        graphic.DrawString(ValoreNum, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(200, 236, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = "Sound pressure:"
        ValoreNum = VarCom.SoundPressure & " dB(A)"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 247, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        graphic.DrawString(ValoreNum, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(200, 247, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        Testo1 = "Dimensions (L x W x H):"
        ValoreNum = VarCom.Dimension & " mm"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 258, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        graphic.DrawString(ValoreNum, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(200, 258, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        ' Table rows step down 11 points at a time, so row k sits at y = 170 + 11k. For example,
        ' Weight is row 9 at 269 and the last connection row is row 13 at 313. Labels sit at x 30
        ' and values at x 200.
        Testo1 = "Weight:"
        ValoreNum = VarCom.Weight & " Kg"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 269, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        graphic.DrawString(ValoreNum, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(200, 269, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        ' The four connection rows print the stored sizes followed by "mm".
        Testo1 = "Connection Inlet Process Air:"
        ValoreNum = VarCom.InletPro & " mm"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 280, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        graphic.DrawString(ValoreNum, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(200, 280, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = "Connection Outlet Dry Air:"
        ValoreNum = VarCom.OutletPro & " mm"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 291, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        graphic.DrawString(ValoreNum, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(200, 291, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = "Connection Inlet Regeneration Air:"
        ValoreNum = VarCom.InletRig & " mm"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 302, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        graphic.DrawString(ValoreNum, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(200, 302, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = "Connection Outlet Wet Air:"
        ValoreNum = VarCom.OutletRig & " mm"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 313, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        graphic.DrawString(ValoreNum, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(200, 313, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        ' The diagram heading starts 43 points below the last table row.
        font = New PdfSharp.Drawing.XFont("Arial", 12, PdfSharp.Drawing.XFontStyle.Bold)
        Testo1 = "Calculation result:"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(30, 356, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        ' The frame picture spans x 228 to 366 and y 405 to 585. The arrows and captions below are
        ' placed relative to this rectangle.
        im = PdfSharp.Drawing.XImage.FromFile("images/Telaio_AD_print_Color.jpg")
        graphic.DrawImage(im, 228, 405, 138, 180)

        ' The lower arrows sit just outside the frame's left edge (x 195) and right edge (x 370),
        ' both at y 515.
        im = PdfSharp.Drawing.XImage.FromFile("images/Freccia_Celeste_right.bmp")
        graphic.DrawImage(im, 195, 515, 30, 30)

        im = PdfSharp.Drawing.XImage.FromFile("images/Freccia_Blue_right.bmp")
        graphic.DrawImage(im, 370, 515, 30, 30)

        ' The upper-right arrow is drawn only for models with a separate regeneration stream, that
        ' is, combo index above 1.
        If ComboBoxModel.SelectedIndex() > 1 Then
            im = PdfSharp.Drawing.XImage.FromFile("images/Freccia_Rossa.bmp")
            graphic.DrawImage(im, 370, 455, 30, 30)
        End If

        ' The upper-left arrow image changes with the same index split. Index 0 or 1 uses one
        ' image, and everything else, including -1, uses the other.
        If ComboBoxModel.SelectedIndex() < 2 Then
            im = PdfSharp.Drawing.XImage.FromFile("images/Freccia_Arancio.bmp")
            graphic.DrawImage(im, 195, 455, 30, 30)
        Else
            im = PdfSharp.Drawing.XImage.FromFile("images/Freccia_Gialla.bmp")
            graphic.DrawImage(im, 195, 455, 30, 30)
        End If

        font = New PdfSharp.Drawing.XFont("Arial", 10, PdfSharp.Drawing.XFontStyle.Bold)
        ' The capacity lines sit under the frame: the hourly figure in 10-point bold at y 590, and
        ' the daily figure in smaller text at 604.
        Testo1 = "Capacity: " & TxtCapacity.Text & " Kg/h"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(250, 590, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        font = New PdfSharp.Drawing.XFont("Arial", 8, PdfSharp.Drawing.XFontStyle.Regular)
        Testo1 = "Capacity: " & TxtCapacity24h.Text & " Kg/24h"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(253, 604, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        ' The three regeneration captions are stacked 7 points apart over the frame, at y 450, 457
        ' and 464.
        font = New PdfSharp.Drawing.XFont("Arial", 7, PdfSharp.Drawing.XFontStyle.Regular)
        Testo1 = "Regeneration"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(275, 450, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = "Temp.: " & LabelTempRig.Text
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(275, 457, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = "Power: " & TxtPowerReact.Text & "KW"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(275, 464, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        font = New PdfSharp.Drawing.XFont("Arial", 9, PdfSharp.Drawing.XFontStyle.BoldItalic)
        ' The box title tells the reader whether the inlet conditions apply to process air alone
        ' or to process and regeneration air together.
        If ComboBoxModel.SelectedIndex() > 1 Then
            Testo1 = "Process Air:"
        Else
            Testo1 = "Process & Regeneration Air:"
        End If
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(35, 560, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        font = New PdfSharp.Drawing.XFont("Arial", 9, PdfSharp.Drawing.XFontStyle.Regular)
        Testo1 = "Temperature"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(35, 572, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        ' In the diagram boxes, values sit 110 points to the right of their labels, at x 145 for
        ' left-side boxes and x 515 for right-side boxes.
        Testo1 = TxtInTPro.Text & " °C"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(145, 572, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = "Relative Humidity"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(35, 583, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = TxtInRHPro.Text & " %"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(145, 583, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = "Absolute Humidity"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(35, 594, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = TxtInXPro.Text & " g/Kg"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(145, 594, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        ' The process box spans y 560 to 606, which covers the title row and three value rows. The
        ' line at 571 separates the title from the values.
        line = New PdfSharp.Drawing.XPen(PdfSharp.Drawing.XColors.Cyan, 1.0)
        graphic.DrawRectangle(line, 30, 560, 165, 46)
        graphic.DrawLine(line, 30, 571, 195, 571)

        font = New PdfSharp.Drawing.XFont("Arial", 9, PdfSharp.Drawing.XFontStyle.BoldItalic)
        ' The dry-air box mirrors the process box on the right, starting at x 400.
        Testo1 = "Dry Air:"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(405, 560, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        font = New PdfSharp.Drawing.XFont("Arial", 9, PdfSharp.Drawing.XFontStyle.Regular)
        Testo1 = "Temperature"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(405, 572, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = TxtOutTPro.Text & " °C"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(515, 572, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = "Relative Humidity"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(405, 583, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = TxtOutRHPro.Text & " %"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(515, 583, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = "Absolute Humidity"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(405, 594, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = TxtOutXPro.Text & " g/Kg"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(515, 594, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        ' The extra DewPoint row at 605 is why this box is 55 points tall (560 + 55 = 615) instead
        ' of 46.
        Testo1 = "DewPoint"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(405, 605, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = TxtOutDpPro.Text & " °C"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(515, 605, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)

        line = New PdfSharp.Drawing.XPen(PdfSharp.Drawing.XColors.Blue, 1.0)
        graphic.DrawRectangle(line, 400, 560, 165, 55)
        graphic.DrawLine(line, 400, 571, 565, 571)

        font = New PdfSharp.Drawing.XFont("Arial", 9, PdfSharp.Drawing.XFontStyle.BoldItalic)
        ' The wet-air box uses the same layout as the process box, moved up to y 395, level with
        ' the upper arrows.
        Testo1 = "Wet Air:"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(35, 395, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        font = New PdfSharp.Drawing.XFont("Arial", 9, PdfSharp.Drawing.XFontStyle.Regular)
        Testo1 = "Temperature"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(35, 407, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = TxtOutTRig.Text & " °C"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(145, 407, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = "Relative Humidity"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(35, 418, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = " " & TxtOutRHRig.Text & " %"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(145, 418, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = "Absolute Humidity"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(35, 429, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)
        Testo1 = TxtOutXRig.Text & " g/Kg"
        graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                           New PdfSharp.Drawing.XRect(145, 429, 0, 0), _
                           PdfSharp.Drawing.XStringFormats.TopLeft)


        ' Both branches draw the same frame geometry and differ only in color. The color follows
        ' the same index-above-1 split as the arrows.
        If ComboBoxModel.SelectedIndex() > 1 Then
            line = New PdfSharp.Drawing.XPen(PdfSharp.Drawing.XColors.Yellow, 1.0)
            graphic.DrawRectangle(line, 30, 395, 165, 46)
            graphic.DrawLine(line, 30, 406, 195, 406)
        Else
            line = New PdfSharp.Drawing.XPen(PdfSharp.Drawing.XColors.Red, 1.0)
            graphic.DrawRectangle(line, 30, 395, 165, 46)
            graphic.DrawLine(line, 30, 406, 195, 406)
        End If

        ' The regeneration-air inlet box is drawn only for separate streams. For index 0 or 1 the
        ' upper-right area stays empty, because the process box title already covers regeneration
        ' air.
        If ComboBoxModel.SelectedIndex() > 1 Then

            font = New PdfSharp.Drawing.XFont("Arial", 9, PdfSharp.Drawing.XFontStyle.BoldItalic)
            Testo1 = "Regeneration Air:"
            graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                               New PdfSharp.Drawing.XRect(405, 395, 0, 0), _
                               PdfSharp.Drawing.XStringFormats.TopLeft)
            font = New PdfSharp.Drawing.XFont("Arial", 9, PdfSharp.Drawing.XFontStyle.Regular)
            Testo1 = "Temperature"
            graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                               New PdfSharp.Drawing.XRect(405, 407, 0, 0), _
                               PdfSharp.Drawing.XStringFormats.TopLeft)
            Testo1 = TxtInTRig.Text & " °C"
            graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                               New PdfSharp.Drawing.XRect(515, 407, 0, 0), _
                               PdfSharp.Drawing.XStringFormats.TopLeft)
            Testo1 = "Relative Humidity"
            graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                               New PdfSharp.Drawing.XRect(405, 418, 0, 0), _
                               PdfSharp.Drawing.XStringFormats.TopLeft)
            Testo1 = TxtInRHRig.Text & " %"
            graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                               New PdfSharp.Drawing.XRect(515, 418, 0, 0), _
                               PdfSharp.Drawing.XStringFormats.TopLeft)
            Testo1 = "Absolute Humidity"
            graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                               New PdfSharp.Drawing.XRect(405, 429, 0, 0), _
                               PdfSharp.Drawing.XStringFormats.TopLeft)
            Testo1 = TxtInXRig.Text & " g/Kg"
            graphic.DrawString(Testo1, font, PdfSharp.Drawing.XBrushes.Black, _
                               New PdfSharp.Drawing.XRect(515, 429, 0, 0), _
                               PdfSharp.Drawing.XStringFormats.TopLeft)


            line = New PdfSharp.Drawing.XPen(PdfSharp.Drawing.XColors.Red, 1.0)
            graphic.DrawRectangle(line, 400, 395, 165, 46)
            graphic.DrawLine(line, 400, 406, 565, 406)
        End If

        Dim DesktopPath As String
        ' The Desktop folder is both the default save location and the starting folder of the
        ' dialog below.
        DesktopPath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

        Dim isOpen As Boolean = False
        ' This first existence check only probes whether the target file is locked. All drawing is
        ' already done at this point, so an exit here throws away the finished page.
        If My.Computer.FileSystem.FileExists(DesktopPath & "\" & ComboBoxModel.Text & "_" & TxtProjectName.Text & ".pdf") Then   'Apro il file per verificare se aperto dall'utente
            Try
                ' Asking for FileShare.None makes the open fail whenever any other process still
                ' holds a handle on the file.
                Dim fs As IO.FileStream = IO.File.Open($"{DesktopPath}\{ComboBoxModel.Text}_{TxtProjectName.Text}.pdf", IO.FileMode.Open,
                                                      IO.FileAccess.Read,
                                                      IO.FileShare.None)
                ' The stream exists only as a probe, so it is closed at once to free the file for
                ' the save step.
                fs.Close()
                fs.Dispose()
                fs = Nothing

            Catch Et As IO.IOException
                isOpen = True
            End Try

            If isOpen Then
                MsgBox($"The PDF File ({ComboBoxModel.Text}_{TxtProjectName.Text}) it already Open.{vbCrLf}The process will be terminated.", MsgBoxStyle.Exclamation)
                ' Returns without saving, so no PDF is written and no dialog is shown.
                Exit Sub
            End If
        End If

        ' This second check is reached only when the file is missing or not locked. It chooses
        ' between asking the user for a path and saving directly.
        If My.Computer.FileSystem.FileExists(DesktopPath & "\" & ComboBoxModel.Text & "_" & TxtProjectName.Text & ".pdf") Then
            MsgBox("The PDF File (" & ComboBoxModel.Text & "_" & TxtProjectName.Text & ") it already exists", MsgBoxStyle.Information)

            SaveFileDialog1.Filter = "PDF files (*.pdf)|*.pdf|All files (*.*)|*.*"
            SaveFileDialog1.FilterIndex = 1

            SaveFileDialog1.InitialDirectory = DesktopPath
            ' The name is prefilled with the default base name, and the dialog opens in the
            ' Desktop folder.
            SaveFileDialog1.FileName = ComboBoxModel.Text & "_" & TxtProjectName.Text

            ' If the dialog is cancelled, nothing is saved and no message follows.
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                pdf.Save(SaveFileDialog1.FileName)
            End If
        Else
            ' Direct save to the Desktop. For example, model "AB" with project "Site" writes
            ' "<Desktop>\AB_Site.pdf". The confirmation appears only on this path.
            pdf.Save($"{DesktopPath}\{ComboBoxModel.Text}_{TxtProjectName.Text}.pdf")
            MsgBox("The PDF File has been created on the Desktop" & vbCrLf &
                   "File name: " & ComboBoxModel.Text & "_" & TxtProjectName.Text, MsgBoxStyle.Information)
        End If

    End Sub

#End Region

End Class
