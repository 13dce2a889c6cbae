' Runs the rotor calculation through DM, keeps the humidity input boxes in step with the air-type
' radio buttons, and draws a one-page printed report. Calc writes the section temperatures,
' humidities, speeds and fractions to DM's i-prefixed members, calls DM.Calculate, and copies the
' o-prefixed outputs into a Result. With the purge-outlet option it reruns that sequence, feeding
' the section 3 outlet humidity back in as the section 2 inlet humidity. The print handler does
' not call Calc. It reads values already shown in form controls and form-level fields, so those
' must be filled before printing.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "Main Calculation Function"
    ''' <summary>
    ''' Shows a message box and returns Nothing in two cases: the purge-outlet option is chosen with
    ''' a zero section 3 fraction, or DM.oPasswordOK is False after a calculation. Callers must
    ''' check for Nothing. Otherwise it returns one Result whose fields are overwritten on each loop
    ''' pass, so it holds the values of the last pass.
    ''' </summary>
    Private Function Calc(OttimizzazioneRPH As Boolean, RPH As Double, UsePurgeOutletforReactivation As Boolean, Sect3Fract As Double, Sect2Fract As Double, Velp As Double, Vel2 As Double, Vel3 As Double,
                                  Tpi As Double, T2 As Double, T3 As Double, Y1 As Double, Y2 As Double, Y3 As Double, Depth As Double, Elev As Double) As Result

        Dim ris As New Result
        ' YoutP holds the previous pass's process outlet humidity, truncated to two decimals. Its
        ' starting value of 200 lets the first comparison at the end pass unless the first outlet
        ' value is 200 or more.
        Dim YoutP As Double
        YoutP = 200

        DM.iDLL = True

        ' With optimisation on, 0 is passed as the rotor speed and the computed speed is read back
        ' into ris.RPH after the calculation. Otherwise the given RPH is passed and ris.RPH is not
        ' assigned here.
        If OttimizzazioneRPH = True Then
            DM.iRPH = 0
        Else
            DM.iRPH = RPH
        End If

        ' The zero check runs before any calculation, so a missing section 3 fraction stops the
        ' purge-outlet mode at once. DM.iPurgeReact is assigned only in the other branch, and only
        ' ever to True in this method.
        If UsePurgeOutletforReactivation Then
            If Sect3Fract = 0 Then
                MsgBox("Please enter a value for Section 3 Fraction before selecting")
                Return Nothing
            End If
        Else
            DM.iPurgeReact = True
        End If

' Loop target. Every input below is reassigned on each pass, and only Y2 changes between passes,
' so each rerun differs solely in the section 2 inlet humidity.
Ciclo:
        DM.iSect1Ti = Tpi
        DM.iSect1Wi = Y1
        DM.iSect1Vel = Velp

        DM.iSect2Ti = T2
        DM.iSect2Wi = Y2
        DM.iSect2Vel = Vel2
        DM.iSect2Fraction = Sect2Fract

        DM.iSect3Ti = T3
        DM.iSect3Wi = Y3
        DM.iSect3Vel = Vel3
        DM.iSect3Fraction = Sect3Fract

        DM.iRotorDepthmm = Depth

        DM.Calculate()
        ' The registration result is read only after Calculate, and it is checked again on every
        ' loop pass.
        If DM.oPasswordOK = False Then
            MsgBox("Registration Key is Invalid, Contact Company for Valid Key")
            Return Nothing
        End If

        If OttimizzazioneRPH = True Then
            ris.RPH = DM.oRPH
        End If

        ' Result fields are numbered from zero while the DM outputs are numbered from one, so dP0
        ' takes oDeltaP1. The dew point fields follow the same mapping, with DPT0 taking
        ' oDewPtTemp1.
        ris.dP0 = DM.oDeltaP1
        ris.dP1 = DM.oDeltaP2
        ' dP2 is copied only for a positive section 3 fraction, and so is every section 3 output
        ' further down. DM.iSect3Fraction equals Sect3Fract there, because it was assigned from it
        ' before Calculate.
        If Sect3Fract > 0 Then
            ris.dP2 = DM.oDeltaP3
        End If
        ris.ToutP = DM.oSect1Tout
        ris.YoutP = DM.oSect1Wout
        ris.BTUlbP = DM.oSect1BTUlbout

        ris.Tout2 = DM.oSect2Tout
        ris.Yout2 = DM.oSect2Wout
        ris.BTUlb2 = DM.oSect2BTUlbout

        ris.TBal = DM.oTbalance
        ris.Ybal = DM.oWbalance
        ris.DPT0 = DM.oDewPtTemp1
        ris.DPT1 = DM.oDewPtTemp2

        If DM.iSect3Fraction > 0 Then
            ris.Tout3 = DM.oSect3Tout
            ris.Yout3 = DM.oSect3Wout
            ris.BTUlb3 = DM.oSect3BTUlbout
            ris.DPT2 = DM.oDewPtTemp3
            ' The section 3 outlet humidity becomes the section 2 inlet humidity for the next
            ' pass. The loop repeats while the new process outlet humidity is strictly below the
            ' previous value truncated to two decimals. It ends on the first pass where that is
            ' not true.
            If UsePurgeOutletforReactivation Then
                Y2 = DM.oSect3Wout
                If YoutP > ris.YoutP Then
                    ' Example: an outlet of 5.678 gives 567.8, which truncates to 567, so YoutP
                    ' becomes 5.67. A next pass giving 5.672 ends the loop, while one giving 5.669
                    ' runs it again.
                    YoutP = System.Math.Truncate(ris.YoutP * 10 ^ 2) / 10 ^ 2
                    GoTo Ciclo
                End If
            End If
        End If

        ' Assigning to the function name returns ris with the outputs of the last pass.
        Calc = ris

    End Function
#End Region

#Region "Program Form Change Items"
    ''' <summary>
    ''' Absolute-humidity input for process air: the relative humidity box is disabled and greyed
    ''' with the Control colour, and the absolute box is enabled with the Window colour. While
    ''' CheckBox2 is checked, the reactivation radio button is set to the same choice.
    ''' </summary>
    Private Sub RadioButtonProAir1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonProAir1.CheckedChanged
        If RadioButtonProAir1.Checked = True Then
            TxtInRHPro.Enabled = False
            TxtInRHPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
            TxtInXPro.Enabled = True
            TxtInXPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
            If CheckBox2.Checked = True Then
                RadioButtonReactAir1.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above, switching the process inlet to relative-humidity input and
    ''' pulling the reactivation choice along when CheckBox2 is checked.
    ''' </summary>
    Private Sub RadioButtonProAir2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonProAir2.CheckedChanged
        If RadioButtonProAir2.Checked = True Then
            TxtInRHPro.Enabled = True
            TxtInRHPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
            TxtInXPro.Enabled = False
            TxtInXPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
            If CheckBox2.Checked = True Then
                RadioButtonReactAir2.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches the reactivation boxes only while CheckBox2 is unchecked. When CheckBox2 is checked
    ''' and a process handler sets this radio, the reactivation boxes keep their current enabled
    ''' state and colour.
    ''' </summary>
    Private Sub RadioButtonReactAir1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonReactAir1.CheckedChanged
        If RadioButtonReactAir1.Checked = True And CheckBox2.Checked = False Then
            TxtInRHRig.Enabled = False
            TxtInRHRig.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
            TxtInXRig.Enabled = True
            TxtInXRig.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        End If
    End Sub

    Private Sub RadioButtonReactAir2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonReactAir2.CheckedChanged
        If RadioButtonReactAir2.Checked = True And CheckBox2.Checked = False Then
            TxtInRHRig.Enabled = True
            TxtInRHRig.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
            TxtInXRig.Enabled = False
            TxtInXRig.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
        End If
    End Sub
#End Region

#Region "Program Report creation"
    ''' <summary>
    ''' Draws the whole report on one page and leaves HasMorePages unset, so each print job yields a
    ''' single page. Text blocks are placed as offsets from headerY, but the diagram pictures use
    ''' fixed vertical positions, so moving one group does not move the other.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Positions below are hundredths of an inch, as PageBounds gives them. Mono's printer graphics
        ' size text as if that unit were a point; points scaled by 0.72 bring both to hundredths there.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            e.Graphics.PageUnit = GraphicsUnit.Point
            e.Graphics.ScaleTransform(0.72, 0.72)
        End If


        Dim Dry As String
        ' Image.FromFile resolves these relative paths against the process's current directory and
        ' throws if a file is missing. The logo is drawn at one twelfth of its pixel size.
        Dim PrImg As System.Drawing.Image = Drawing.Image.FromFile("images/logo-alta.jpg")
        Dim largLog As Integer = CInt(PrImg.Width / 12)
        Dim altLog As Integer = CInt(PrImg.Height / 12)

        Dim headerTitle As String
        Dim footerTitle As String
        Dim TipoDeshum As String
        Dim headerY As Integer = 0
        Dim headerX As Integer = 0
        Dim footerY As Integer = 0
        Dim footerX As Integer = 0
        Dim rActSteam As String
        Dim xImage As Integer
        Dim strfmt As StringFormat
        Dim rowHead As RectangleF
        ' This StringFormat is shared by every block. The label and value blocks near the end do
        ' not set alignment, so they use whatever was set last (near, near).
        strfmt = New StringFormat
        'Print Header Page
        headerY = e.PageBounds.Top + 30
        ' Header margins are 30 units from the top-left corner of the page.
        headerX = e.PageBounds.Left + 30
        e.Graphics.DrawImage(PrImg, headerX, headerY, largLog, altLog)
        ' footerY first holds the y of the rule 10 units under the logo, then is reused for the
        ' footer rule further down.
        footerY = altLog + headerY + 10
        footerX = e.PageBounds.Right - 30
        e.Graphics.DrawLine(Pens.Black, headerX, footerY, footerX, footerY)


        ' The title box starts 50 units to the right of the logo, and the title is centred
        ' horizontally inside it.
        rowHead = New RectangleF(headerX + largLog + 50, headerY + 30, e.PageBounds.Width - largLog - headerX - 60, footerY - 20)
        Dim PrHeadTitle As String
        ' The version shows Major.Minor.Build from the assembly information. The revision number
        ' is not printed.
        PrHeadTitle = My.Application.Info.Title + ControlChars.NewLine + "Version " + String.Format("{0}", My.Application.Info.Version.Major) + "." + String.Format("{0}", My.Application.Info.Version.Minor) + "." + String.Format("{0}", My.Application.Info.Version.Build)
        Dim fontHTitle As Font = New Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Point)
        strfmt.LineAlignment = StringAlignment.Near
        strfmt.Alignment = StringAlignment.Center
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)

        'Print Footer Doc
        footerY = e.PageBounds.Bottom - 80
        ' The footer rule sits 80 units above the page bottom, and the footer text fills the
        ' 80-unit band below it.
        e.Graphics.DrawLine(Pens.Black, headerX, footerY, footerX, footerY)
        rowHead = New RectangleF(headerX, footerY, e.PageBounds.Width - headerX - 60, 80)
        PrHeadTitle = "CYRANIA DryAir Solution - WWW.DEHUMIDIFIER-VENDOR.EXAMPLE - info@dehumidifier-vendor.example - " + My.Application.Info.Copyright + vbCrLf + "Data and dimensions may change without notice, check with the CYRANIA technical office."
        fontHTitle = New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Point)
        strfmt.LineAlignment = StringAlignment.Near
        strfmt.Alignment = StringAlignment.Center
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)

        'Print Project Data
        headerY = e.PageBounds.Top + altLog + 50
        ' headerY is reset to 50 units below the logo height. Every later text block is placed as
        ' an offset from this value.
        rowHead = New RectangleF(headerX, headerY, e.PageBounds.Width - headerX - 60, 60)
        ' Electric and gas modes do more than pick the letter. They also overwrite the form field
        ' ReactivationPowerSteam with ReactvationPowerSupply, so printing changes that field.
        ' Steam mode keeps its current value for the regeneration power line below.
        If RadioButtonRegEle.Checked = True Then
            TipoDeshum = "E"
            ReactivationPowerSteam = ReactvationPowerSupply
        ElseIf RadioButtonRegGas.Checked = True Then
            TipoDeshum = "G"
            ReactivationPowerSteam = ReactvationPowerSupply
        Else
            TipoDeshum = "V"
        End If
        ' The type letter is appended directly to the model text, so model text ABC in electric
        ' mode prints as ABCE.
        PrHeadTitle = "Project name: " + TxtProjectName.Text + vbCrLf + vbCrLf + "Dehumidifier: " + ComboBoxModel.Text + TipoDeshum
        fontHTitle = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)
        strfmt.LineAlignment = StringAlignment.Near
        strfmt.Alignment = StringAlignment.Near
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)

        'Technical Data
        rowHead = New RectangleF(headerX, headerY + 70, e.PageBounds.Width - headerX - 60, 20)
        PrHeadTitle = "Technical data:"
        fontHTitle = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point)
        strfmt.LineAlignment = StringAlignment.Near
        strfmt.Alignment = StringAlignment.Near
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)


        ' Two 250-unit columns: labels here, values at headerX + 250. The value strings must keep
        ' the same order and count as these 14 label lines, or the rows stop matching.
        rowHead = New RectangleF(headerX, headerY + 90, 250, 250)
        If RadioButtonRegEle.Checked = True Then
            rActSteam = "Regeneration power:"
        ElseIf RadioButtonRegGas.Checked = True Then
            rActSteam = "Regeneration power (Gas):"
        Else
            rActSteam = "Regeneration power (Steam):"
        End If
        PrHeadTitle = "Dry air flow:" + vbCrLf + "Static pressure:" + vbCrLf + "Wet air flow:" + vbCrLf + "Static pressure:" + vbCrLf + "Maximum power absorbed:" + vbCrLf + rActSteam + vbCrLf + "Power supply:" + vbCrLf + "Sound pressure:" + vbCrLf + "Dimensions (L x W x H):" + vbCrLf + "Weight:" + vbCrLf + "Connection Inlet Process Air:" + vbCrLf + "Connection Outlet Dry Air:" + vbCrLf + "Connection Inlet Regeneration Air:" + vbCrLf + "Connection Outlet Wet Air:"
        fontHTitle = New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        strfmt.LineAlignment = StringAlignment.Near
        strfmt.Alignment = StringAlignment.Near
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)


        ' With CheckBox1 checked, the printed dry air flow comes from ChangeDryAirFlow instead of
        ' TxtDryAirFlow. Its numeric value is converted to text implicitly.
        If CheckBox1.Checked Then
            Dry = ChangeDryAirFlow.Value
        Else
            Dry = TxtDryAirFlow.Text
        End If

        rowHead = New RectangleF(headerX + 250, headerY + 90, 250, 250)
        If RadioButtonRegEle.Checked = True Then
            rActSteam = ReactivationPowerSteam.ToString + " kW"
        ElseIf RadioButtonRegGas.Checked = True Then
            ' Str puts a leading space before non-negative numbers, which provides the space after
            ' the bar. ToString adds no space.
            rActSteam = ReactivationPowerSteam.ToString + " kW |" + Str(ReactivationFlowGas) + " m3/h"
        Else
            rActSteam = ReactivationPowerSteam.ToString + " kW |" + Str(ChangeSteamBar.Value) + " Bar(g) | " + ReactivationFlowSteam.ToString + "Kg/h"
        End If

        ' The flow is printed bold only when the adjusted value is in use and differs from the
        ' number in TxtDryAirFlow. Val reads the leading numeric part of that text, so a blank box
        ' counts as 0.
        If CheckBox1.Checked = True And Val(TxtDryAirFlow.Text) <> ChangeDryAirFlow.Value Then
            fontHTitle = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point)
        End If
        PrHeadTitle = Dry + " m3/h"
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)

        ' The font goes back to regular so that only the flow value can appear bold.
        fontHTitle = New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        ' The leading vbCrLf puts the first entry on the second label line, directly under the
        ' flow value that was drawn on its own.
        PrHeadTitle = vbCrLf + StaticPressProcess + " Pa" + vbCrLf + TxtReactAirFlow.Text + " m3/h" + vbCrLf + StaticPressRegen + " Pa" + vbCrLf + TxtPowerSupply.Text + " kW" + vbCrLf + rActSteam + vbCrLf + PowerSupply + vbCrLf + SoundPressure + " dB(A)" + vbCrLf + Dimension + " mm" + vbCrLf + Weight + " Kg" + vbCrLf + InletPro + " mm" + vbCrLf + OutletPro + " mm" + vbCrLf + InletRig + " mm" + vbCrLf + OutletRig + " mm"
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)

        'Schema
        Dim modImg As System.Drawing.Image = Drawing.Image.FromFile("images/ADS150_1_logo.jpg")
        ' Pictures for the airflow diagram. modImg is loaded with a default here and replaced
        ' below according to the selected model index.
        Dim telImg As System.Drawing.Image = Drawing.Image.FromFile("images/Telaio_AD_print_Color.jpg")
        Dim arCImg As System.Drawing.Image = Drawing.Image.FromFile("images/Freccia_Celeste_right.bmp")
        Dim arBImg As System.Drawing.Image = Drawing.Image.FromFile("images/Freccia_Blue_right.bmp")
        Dim arRImg As System.Drawing.Image = Drawing.Image.FromFile("images/Freccia_Rossa.bmp")
        Dim arYImg As System.Drawing.Image = Drawing.Image.FromFile("images/Freccia_Gialla.bmp")
        Dim arOImg As System.Drawing.Image = Drawing.Image.FromFile("images/Freccia_Arancio.bmp")


        ' The frame picture is scaled unevenly: its width is divided by 3.5 and its height by 2.6.
        Dim telLarg As Integer = CInt(telImg.Width / 3.5)
        Dim telAlt As Integer = CInt(telImg.Height / 2.6)

        Dim modLarg As Integer
        Dim modAlt As Integer
        ' Model indexes are grouped into picture families. Each family loads its own picture and
        ' scales it by a divisor of 12 or 10. Math.Round returns a Double, which is converted
        ' implicitly to Integer.
        Select Case ComboBoxModel.SelectedIndex
            Case 0, 1
                modImg = Drawing.Image.FromFile("images/ADS150_1_logo.jpg")
                modLarg = Math.Round(modImg.Width / 12)
                modAlt = Math.Round(modImg.Height / 12)

            Case 2, 3
                modImg = Drawing.Image.FromFile("images/AD150-300_1_logo.jpg")
                modLarg = Math.Round(modImg.Width / 10)
                modAlt = Math.Round(modImg.Height / 10)

            Case 4, 5
                modImg = Drawing.Image.FromFile("images/AD600_1_logo.jpg")
                modLarg = Math.Round(modImg.Width / 10)
                modAlt = Math.Round(modImg.Height / 10)

            Case 6, 7
                modImg = Drawing.Image.FromFile("images/AD800_1_logo.jpg")
                modLarg = Math.Round(modImg.Width / 12)
                modAlt = Math.Round(modImg.Height / 12)

            Case 8, 9, 10, 11, 12, 13, 14, 15
                modImg = Drawing.Image.FromFile("images/AD1025_1_logo.jpg")
                modLarg = Math.Round(modImg.Width / 12)
                modAlt = Math.Round(modImg.Height / 12)

            Case 16, 17, 18
                modImg = Drawing.Image.FromFile("images/AD4050_1_logo.jpg")
                modLarg = Math.Round(modImg.Width / 12)
                modAlt = Math.Round(modImg.Height / 12)

            Case 19, 20, 21, 22, 23, 24
                modImg = Drawing.Image.FromFile("images/AD7090_1_logo.jpg")
                modLarg = Math.Round(modImg.Width / 12)
                modAlt = Math.Round(modImg.Height / 12)

            Case 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36
                modImg = Drawing.Image.FromFile("images/ADP3090_1_logo.jpg")
                modLarg = Math.Round(modImg.Width / 12)
                modAlt = Math.Round(modImg.Height / 12)

        End Select


        ' Centres the model picture in the area to the right of Left + 420. Example: width 850,
        ' left 0 and modLarg 200 give (850 - 420 - 200) / 2 + 420 = 535. The picture then spans
        ' 535 to 735, leaving 115 units on each side within that area.
        xImage = CInt(((e.PageBounds.Width - (e.PageBounds.Left + 420) - modLarg) / 2) + e.PageBounds.Left + 420)
        ' Picture y positions are absolute (200, 570, 640 and 730), unlike the text, which follows
        ' headerY.
        e.Graphics.DrawImage(modImg, xImage, 200, modLarg, modAlt)
        ' xImage is reused here as the left edge of the centred frame picture. The arrows below
        ' are positioned from it.
        xImage = CInt(((e.PageBounds.Width - telLarg) / 2) - 5)
        e.Graphics.DrawImage(telImg, xImage, 570, telLarg, telAlt)

        ' Indexes 0 and 1 get the orange inlet arrow and no red arrow on the right. Every higher
        ' index gets yellow plus red. The same split decides the box colours and labels further
        ' down.
        If ComboBoxModel.SelectedIndex < 2 Then
            e.Graphics.DrawImage(arOImg, (xImage - 50), 640)
        Else
            e.Graphics.DrawImage(arYImg, (xImage - 50), 640)
        End If

        If ComboBoxModel.SelectedIndex > 1 Then
            e.Graphics.DrawImage(arRImg, xImage + telLarg + 10, 640)
        End If

        ' The lower arrows are drawn for every model, cyan on the left and blue on the right,
        ' matching the colours of the lower boxes.
        e.Graphics.DrawImage(arCImg, xImage - 50, 730)
        e.Graphics.DrawImage(arBImg, xImage + telLarg + 10, 730)

        'Calculation Result
        rowHead = New RectangleF(headerX, headerY + 370, e.PageBounds.Width - headerX - 60, 20)
        PrHeadTitle = "Calculation result:"
        fontHTitle = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)
        strfmt.LineAlignment = StringAlignment.Near
        strfmt.Alignment = StringAlignment.Near
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)

        rowHead = New RectangleF(headerX + 347, headerY + 500, e.PageBounds.Width - headerX - 60, 40)
        ' A 7-point note for regeneration temperature and power, placed near the diagram. Its
        ' values are copied straight from LabelTempRig and TxtPowerReact.
        PrHeadTitle = "Regeneration" + vbCrLf + "Temp.: " + LabelTempRig.Text + vbCrLf + "Power: " + TxtPowerReact.Text + "KW"
        fontHTitle = New Font("Arial", 7, FontStyle.Regular, GraphicsUnit.Point)
        strfmt.LineAlignment = StringAlignment.Near
        strfmt.Alignment = StringAlignment.Near
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)

        rowHead = New RectangleF(headerX + 315, headerY + 700, e.PageBounds.Width - headerX - 60, 20)
        ' Both capacities, per hour and per 24 hours, are copied from their text boxes and are not
        ' recomputed here.
        PrHeadTitle = "Capacity: " + TxtCapacity.Text + " Kg/h"
        fontHTitle = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point)
        strfmt.LineAlignment = StringAlignment.Near
        strfmt.Alignment = StringAlignment.Near
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)

        rowHead = New RectangleF(headerX + 320, headerY + 720, e.PageBounds.Width - headerX - 60, 20)
        PrHeadTitle = "Capacity: " + TxtCapacity24h.Text + " Kg/24h"
        fontHTitle = New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)
        strfmt.LineAlignment = StringAlignment.Near
        strfmt.Alignment = StringAlignment.Near
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)

        If ComboBoxModel.SelectedIndex > 1 Then
            ' Each box is 270 units wide, with a divider 15 units below its top. Headings start at
            ' the box top and rows start 15 units lower, so the divider falls between them.
            e.Graphics.DrawRectangle(Pens.Yellow, headerX, headerY + 430, 270, 65)
            e.Graphics.DrawLine(Pens.Yellow, headerX, headerY + 445, headerX + 270, headerY + 445)
        Else
            e.Graphics.DrawRectangle(Pens.Orange, headerX, headerY + 430, 270, 65)
            e.Graphics.DrawLine(Pens.Orange, headerX, headerY + 445, headerX + 270, headerY + 445)
        End If
        e.Graphics.DrawRectangle(Pens.Cyan, headerX, headerY + 670, 270, 65)
        e.Graphics.DrawLine(Pens.Cyan, headerX, headerY + 685, headerX + 270, headerY + 685)

        If ComboBoxModel.SelectedIndex > 1 Then
            e.Graphics.DrawRectangle(Pens.Red, e.PageBounds.Right - 310, headerY + 430, 270, 65)
            e.Graphics.DrawLine(Pens.Red, e.PageBounds.Right - 310, headerY + 445, e.PageBounds.Right - 40, headerY + 445)
        End If
        ' The lower-right box is 80 tall instead of 65 because it holds a fourth row, the dew
        ' point.
        e.Graphics.DrawRectangle(Pens.Blue, e.PageBounds.Right - 310, headerY + 670, 270, 80)
        e.Graphics.DrawLine(Pens.Blue, e.PageBounds.Right - 310, headerY + 685, e.PageBounds.Right - 40, headerY + 685)


        rowHead = New RectangleF(headerX, headerY + 430, 250, 350)
        If ComboBoxModel.SelectedIndex > 1 Then
            ' The fifteen line breaks push the second heading down to the sixteenth line, into the
            ' lower box. The label and value blocks also put their second group on the sixteenth
            ' line, so the lower rows keep the same 15-unit offset under their heading as the
            ' upper rows.
            PrHeadTitle = "Wet Air:" + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + "Process Air:"
        Else
            ' For indexes 0 and 1, the lower-left heading covers process and regeneration air
            ' together. The upper-right heading is then a single space.
            PrHeadTitle = "Wet Air:" + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + "Process & Regeneration Air:"
        End If
        fontHTitle = New Font("Arial", 10, FontStyle.Italic Or FontStyle.Bold, GraphicsUnit.Point)
        strfmt.LineAlignment = StringAlignment.Near
        strfmt.Alignment = StringAlignment.Near
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)

        rowHead = New RectangleF(e.PageBounds.Right - 310, headerY + 430, 250, 350)
        If ComboBoxModel.SelectedIndex > 1 Then
            PrHeadTitle = "Regeneration Air:" + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + "Dry Air:"
        Else
            ' The single space keeps the first line occupied, so the heading on the sixteenth line
            ' stays in the same place.
            PrHeadTitle = " " + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + "Dry Air:"
        End If
        fontHTitle = New Font("Arial", 10, FontStyle.Italic Or FontStyle.Bold, GraphicsUnit.Point)
        strfmt.LineAlignment = StringAlignment.Near
        strfmt.Alignment = StringAlignment.Near
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)

        rowHead = New RectangleF(headerX, headerY + 445, 250, 350)
        PrHeadTitle = "Temperature" + vbCrLf + "Relative Humidity" + vbCrLf + "Absolute Humidity" + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + "Temperature" + vbCrLf + "Relative Humidity" + vbCrLf + "Absolute Humidity"
        fontHTitle = New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)

        rowHead = New RectangleF(e.PageBounds.Right - 310, headerY + 445, 250, 350)
        If ComboBoxModel.SelectedIndex > 1 Then
            PrHeadTitle = "Temperature" + vbCrLf + "Relative Humidity" + vbCrLf + "Absolute Humidity" + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + "Temperature" + vbCrLf + "Relative Humidity" + vbCrLf + "Absolute Humidity" + vbCrLf + "DewPoint"
        Else
            ' Spaces fill the upper three rows so the lower group still begins on the sixteenth
            ' line, level with its heading.
            PrHeadTitle = " " + vbCrLf + " " + vbCrLf + " " + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + "Temperature" + vbCrLf + "Relative Humidity" + vbCrLf + "Absolute Humidity" + vbCrLf + "DewPoint"
        End If
        fontHTitle = New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)


        rowHead = New RectangleF(headerX + 190, headerY + 445, 200, 350)
        ' Left value column, 190 units right of the labels: the upper rows are the regeneration
        ' outlet readings and the lower rows the process inlet readings. It reuses the regular
        ' 10-point font from the right label block.
        PrHeadTitle = TxtOutTRig.Text + " °C" + vbCrLf + " " + TxtOutRHRig.Text + " %" + vbCrLf + TxtOutXRig.Text + " g/Kg" + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + TxtInTPro.Text + " °C" + vbCrLf + TxtInRHPro.Text + " %" + vbCrLf + TxtInXPro.Text + " g/Kg"
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)

        rowHead = New RectangleF(e.PageBounds.Right - 120, headerY + 445, 200, 350)
        If ComboBoxModel.SelectedIndex > 1 Then
            ' Right value column: the upper rows are the regeneration inlet readings, and the
            ' lower rows the process outlet readings with the dew point as a fourth row.
            PrHeadTitle = TxtInTRig.Text + " °C" + vbCrLf + TxtInRHRig.Text + " %" + vbCrLf + TxtInXRig.Text + " g/Kg" + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + TxtOutTPro.Text + " °C" + vbCrLf + TxtOutRHPro.Text + " %" + vbCrLf + TxtOutXPro.Text + " g/Kg" + vbCrLf + TxtOutDpPro.Text + " °C"
        Else
            PrHeadTitle = " " + vbCrLf + " " + vbCrLf + " " + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + TxtOutTPro.Text + " °C" + vbCrLf + TxtOutRHPro.Text + " %" + vbCrLf + TxtOutXPro.Text + " g/Kg" + vbCrLf + TxtOutDpPro.Text + " °C"
        End If
        e.Graphics.DrawString(PrHeadTitle, fontHTitle, Brushes.Black, rowHead, strfmt)

        ' Image.FromFile keeps each file open until its image is disposed, so the pictures listed
        ' here are released once the page is drawn.
        For Each img As System.Drawing.Image In {PrImg, modImg, telImg, arCImg, arBImg, arRImg, arYImg, arOImg}
            img.Dispose()
        Next
    End Sub

#End Region

End Class
