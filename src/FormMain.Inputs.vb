' Handles the main form's input side: it fills the model list on load, restricts and tidies the
' six numeric input boxes, copies process-side values into the regeneration-side boxes while
' CheckBox2 is checked, and resets the output display when the regeneration radio button changes.
' Each input box follows the same cycle. KeyPress saves the last numeric text into the shared
' Oldcarica field and filters the key through NUMBERS_ONLY. TextChanged disables printing and PDF
' export, Leave reformats the text with FORMAT_NUM, and Enter or Click selects all the text.
' Pressing Enter at form level moves focus to the next control.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entries are added in a fixed order, so each one's index follows this list; inserting or
    ''' reordering an entry shifts the index of every entry after it, which affects any code that
    ''' reads SelectedIndex rather than the text.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With ComboBoxModel.Items
            .Add("ADS150")
            .Add("ADS300")
            .Add("AD150")
            .Add("AD300")
            .Add("AD450")
            .Add("AD600")
            .Add("AD800")
            .Add("AD1100T")
            .Add("AD1000")
            .Add("AD1500")
            .Add("AD2000")
            .Add("AD2500")
            .Add("AD3100T")
            .Add("AD3000")
            .Add("AD3500")
            .Add("AD4500T")
            .Add("AD4000")
            .Add("AD5000")
            .Add("AD6500T")
            .Add("AD7000")
            .Add("AD9000")
            .Add("AD11000")
            .Add("AD13000")
            .Add("AD19000")
            .Add("AD25000")
            .Add("ADP2000")
            .Add("ADP3500")
            .Add("ADP5000")
            .Add("ADP6500")
            .Add("ADP8000")
            .Add("ADP9500")
            .Add("ADP2002")
            .Add("ADP3502")
            .Add("ADP5002")
            .Add("ADP6502")
            .Add("ADP8002")
            .Add("ADP9502")
        End With

    End Sub

    '#################################################################
    'print document button
    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click

        ' The dialog is bound to PrintDocument1 before it opens so the printer settings chosen
        ' there apply to that document; Print runs only when the dialog returns OK, so cancelling
        ' prints nothing.
        PrintDialog1.Document = PrintDocument1
        If (PrintDialog1.ShowDialog() = DialogResult.OK) Then
            PrintDocument1.Print()
        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' Process.Start with a web address opens it in the default browser; any exception is
        ' swallowed by the empty Catch, so a failure leaves the click with no visible effect.
        Try
            System.Diagnostics.Process.Start("http://www.dryer-vendor.example")
        Catch
        End Try

    End Sub

    '#################################################################
    'software key press
    Private Sub TxtInTPro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInTPro.KeyPress

        ' Asc gives the character code of the pressed key, which NUMBERS_ONLY works on instead of
        ' the character itself.
        Dim Ascii_charValue As Short = Asc(e.KeyChar)

        ' The text is saved only while it still parses as a number, so Oldcarica keeps the last
        ' numeric value; the field is shared by all six input boxes and holds whatever the most
        ' recently edited box last contained.
        If IsNumeric(TxtInTPro.Text) = True Then
            Oldcarica = TxtInTPro.Text
        End If

        ' NUMBERS_ONLY gets the current text and the key code and returns the code to use, which
        ' replaces the keystroke through Chr; the temperature boxes pass True for all three flags,
        ' while the X and RH boxes differ only by passing False as the last flag.
        Ascii_charValue = NUMBERS_ONLY(TxtInTPro.Text, Ascii_charValue, True, True, True)
        e.KeyChar = Chr(Ascii_charValue)

    End Sub

    Private Sub TxtInTPro_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInTPro.Leave

        ' The value is reformatted with a third argument of 1, as the RH boxes are; the X boxes
        ' pass 2.
        TxtInTPro.Text = FORMAT_NUM(TxtInTPro.Text, True, 1)

        ' The copy happens after formatting, so the regeneration box receives the formatted text
        ' rather than the raw typed text.
        If CheckBox2.Checked = True Then
            TxtInTRig.Text = TxtInTPro.Text
        End If

    End Sub

    Private Sub TxtInTPro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInTPro.TextChanged

        ' Copying on every change keeps the regeneration box in step while the user types; Leave
        ' copies once more after formatting.
        If CheckBox2.Checked = True Then
            TxtInTRig.Text = TxtInTPro.Text
        End If

        ' Any edit makes the last results stale, so printing and PDF export stay disabled until
        ' something enables them again.
        ButtonPrint.Enabled = False
        ButtonPDF.Enabled = False
    End Sub

    Private Sub TxtInTPro_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInTPro.Enter

        ' The empty branch leaves an empty box alone; otherwise all text is selected so the next
        ' keystroke replaces the whole value.
        If String.IsNullOrEmpty(TxtInTPro.Text) Then

        Else
            TxtInTPro.SelectionStart = 0
            TxtInTPro.SelectionLength = TxtInTPro.Text.Length
        End If

    End Sub

    ''' <summary>
    ''' Repeats the Enter handler's selection because a mouse click places the caret at the click
    ''' point, which would otherwise undo the select-all.
    ''' </summary>
    Private Sub TxtInTPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInTPro.Click

        If String.IsNullOrEmpty(TxtInTPro.Text) Then

        Else
            TxtInTPro.SelectionStart = 0
            TxtInTPro.SelectionLength = TxtInTPro.Text.Length
        End If


    End Sub

    ''' <summary>
    ''' Same cycle as the temperature box, but NUMBERS_ONLY receives False as its last flag.
    ''' </summary>
    Private Sub TxtInXPro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInXPro.KeyPress

        Dim Ascii_charValue As Short = Asc(e.KeyChar)

        If IsNumeric(TxtInXPro.Text) = True Then
            Oldcarica = TxtInXPro.Text
        End If

        Ascii_charValue = NUMBERS_ONLY(TxtInXPro.Text, Ascii_charValue, True, True, False)
        e.KeyChar = Chr(Ascii_charValue)

    End Sub

    Private Sub TxtInXPro_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInXPro.Leave


        ' The third argument 2 is the one place, with the X regeneration box, where FORMAT_NUM
        ' gets 2 instead of 1.
        TxtInXPro.Text = FORMAT_NUM(TxtInXPro.Text, True, 2)

        If CheckBox2.Checked = True Then
            TxtInXRig.Text = TxtInXPro.Text
        End If


    End Sub

    Private Sub TxtInXPro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInXPro.TextChanged

        If CheckBox2.Checked = True Then
            TxtInXRig.Text = TxtInXPro.Text
        End If

        ButtonPrint.Enabled = False
        ButtonPDF.Enabled = False
    End Sub

    Private Sub TxtInXPro_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInXPro.Enter

        If String.IsNullOrEmpty(TxtInXPro.Text) Then

        Else
            TxtInXPro.SelectionStart = 0
            TxtInXPro.SelectionLength = TxtInXPro.Text.Length
        End If

    End Sub

    Private Sub TxtInXPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInXPro.Click

        If String.IsNullOrEmpty(TxtInXPro.Text) Then

        Else
            TxtInXPro.SelectionStart = 0
            TxtInXPro.SelectionLength = TxtInXPro.Text.Length
        End If

    End Sub

    ''' <summary>
    ''' Same filtering as the X box, with False as the last flag.
    ''' </summary>
    Private Sub TxtInRHPro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInRHPro.KeyPress

        Dim Ascii_charValue As Short = Asc(e.KeyChar)

        If IsNumeric(TxtInRHPro.Text) = True Then
            Oldcarica = TxtInRHPro.Text
        End If

        Ascii_charValue = NUMBERS_ONLY(TxtInRHPro.Text, Ascii_charValue, True, True, False)
        e.KeyChar = Chr(Ascii_charValue)

    End Sub

    Private Sub TxtInRHPro_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInRHPro.Leave

        TxtInRHPro.Text = FORMAT_NUM(TxtInRHPro.Text, True, 1)

        If CheckBox2.Checked = True Then
            TxtInRHRig.Text = TxtInRHPro.Text
        End If

    End Sub

    Private Sub TxtInRHPro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInRHPro.TextChanged

        If CheckBox2.Checked = True Then
            TxtInRHRig.Text = TxtInRHPro.Text
        End If

        ButtonPrint.Enabled = False
        ButtonPDF.Enabled = False
    End Sub

    Private Sub TxtInRHPro_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInRHPro.Enter

        If String.IsNullOrEmpty(TxtInRHPro.Text) Then

        Else

            TxtInRHPro.SelectionStart = 0
            TxtInRHPro.SelectionLength = TxtInRHPro.Text.Length

        End If

    End Sub

    Private Sub TxtInRHPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInRHPro.Click

        If String.IsNullOrEmpty(TxtInRHPro.Text) Then

        Else

            TxtInRHPro.SelectionStart = 0
            TxtInRHPro.SelectionLength = TxtInRHPro.Text.Length

        End If

    End Sub

    ''' <summary>
    ''' The regeneration boxes filter input like their process twins but copy nothing anywhere, so
    ''' edits here never flow back to the process side.
    ''' </summary>
    Private Sub TxtInTRig_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInTRig.KeyPress

        Dim Ascii_charValue As Short = Asc(e.KeyChar)

        If IsNumeric(TxtInTRig.Text) = True Then
            Oldcarica = TxtInTRig.Text
        End If

        Ascii_charValue = NUMBERS_ONLY(TxtInTRig.Text, Ascii_charValue, True, True, True)
        e.KeyChar = Chr(Ascii_charValue)

    End Sub

    ''' <summary>
    ''' This also fires when a process box copies its text here, so mirroring alone is enough to
    ''' disable the output buttons.
    ''' </summary>
    Private Sub TxtInTRig_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInTRig.TextChanged

        ButtonPrint.Enabled = False
        ButtonPDF.Enabled = False

    End Sub

    ''' <summary>
    ''' Typing directly into this box gets the same formatting as its process twin.
    ''' </summary>
    Private Sub TxtInTRig_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInTRig.Leave

        TxtInTRig.Text = FORMAT_NUM(TxtInTRig.Text, True, 1)
    End Sub

    Private Sub TxtInTRig_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInTRig.Enter

        If String.IsNullOrEmpty(TxtInTRig.Text) Then

        Else
            TxtInTRig.SelectionStart = 0
            TxtInTRig.SelectionLength = TxtInTRig.Text.Length
        End If

    End Sub

    Private Sub TxtInTRig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInTRig.Click


        If String.IsNullOrEmpty(TxtInTRig.Text) Then

        Else
            TxtInTRig.SelectionStart = 0
            TxtInTRig.SelectionLength = TxtInTRig.Text.Length
        End If


    End Sub

    ''' <summary>
    ''' Uses the same flags as TxtInXPro, so both X boxes accept the same keys.
    ''' </summary>
    Private Sub TxtInXRig_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInXRig.KeyPress

        Dim Ascii_charValue As Short = Asc(e.KeyChar)

        If IsNumeric(TxtInXRig.Text) = True Then
            Oldcarica = TxtInXRig.Text
        End If

        Ascii_charValue = NUMBERS_ONLY(TxtInXRig.Text, Ascii_charValue, True, True, False)
        e.KeyChar = Chr(Ascii_charValue)


    End Sub

    Private Sub TxtInXRig_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInXRig.TextChanged

        ButtonPrint.Enabled = False
        ButtonPDF.Enabled = False
    End Sub

    Private Sub TxtInXRig_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInXRig.Leave

        ' Uses 2 as the third argument, matching TxtInXPro_Leave, so both X boxes end up formatted
        ' alike.
        TxtInXRig.Text = FORMAT_NUM(TxtInXRig.Text, True, 2)
    End Sub

    Private Sub TxtInXRig_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInXRig.Enter

        If String.IsNullOrEmpty(TxtInXRig.Text) Then

        Else
            TxtInXRig.SelectionStart = 0
            TxtInXRig.SelectionLength = TxtInXRig.Text.Length
        End If


    End Sub

    Private Sub TxtInXRig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInXRig.Click

        If String.IsNullOrEmpty(TxtInXRig.Text) Then

        Else
            TxtInXRig.SelectionStart = 0
            TxtInXRig.SelectionLength = TxtInXRig.Text.Length
        End If

    End Sub

    ''' <summary>
    ''' Uses the same flags as TxtInRHPro, so both RH boxes accept the same keys.
    ''' </summary>
    Private Sub TxtInRHRig_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInRHRig.KeyPress

        Dim Ascii_charValue As Short = Asc(e.KeyChar)

        If IsNumeric(TxtInRHRig.Text) = True Then
            Oldcarica = TxtInRHRig.Text
        End If

        Ascii_charValue = NUMBERS_ONLY(TxtInRHRig.Text, Ascii_charValue, True, True, False)
        e.KeyChar = Chr(Ascii_charValue)

    End Sub

    Private Sub TxtInRHRig_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInRHRig.TextChanged

        ButtonPrint.Enabled = False
        ButtonPDF.Enabled = False
    End Sub

    Private Sub TxtInRHRig_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInRHRig.Leave

        TxtInRHRig.Text = FORMAT_NUM(TxtInRHRig.Text, True, 1)
    End Sub

    Private Sub TxtInRHRig_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInRHRig.Enter

        If String.IsNullOrEmpty(TxtInRHRig.Text) Then

        Else
            TxtInRHRig.SelectionStart = 0
            TxtInRHRig.SelectionLength = TxtInRHRig.Text.Length
        End If

    End Sub

    Private Sub TxtInRHRig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInRHRig.Click

        If String.IsNullOrEmpty(TxtInRHRig.Text) Then

        Else
            TxtInRHRig.SelectionStart = 0
            TxtInRHRig.SelectionLength = TxtInRHRig.Text.Length
        End If

    End Sub

#Region " HIT ENTER "
    Private Sub FormMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Code 13 is the Enter key; no other key is handled, and the key is not marked handled, so
        ' it still reaches the active control.
        Select Case Asc(e.KeyChar)
            Case 13
                ' The arguments move focus forward over tab stops only, include nested controls
                ' and wrap around, so Enter on the last control goes back to the first.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Case Else
        End Select
    End Sub

#End Region
    '#################################################################
    'close phase command button
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        End
    End Sub

    ''' <summary>
    ''' Fires both when RegEle becomes checked and when it becomes unchecked; in the second case the
    ''' later branches choose the display from whichever other button is now checked.
    ''' </summary>
    Private Sub RadioButtonRegEle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonRegEle.CheckedChanged

        '###########################################################
        'cancella la finietra della deumificazione
        TxtOutTPro.Text = ""
        ' Restores the default window colour on the boxes that have one, clearing any colour set
        ' on them.
        TxtOutTPro.BackColor = Color.FromKnownColor(KnownColor.Window)
        TxtOutXPro.Text = ""
        TxtOutXPro.BackColor = Color.FromKnownColor(KnownColor.Window)
        TxtOutDpPro.Text = ""
        TxtOutDpPro.BackColor = Color.FromKnownColor(KnownColor.Window)
        TxtOutTRig.Text = ""
        TxtOutXRig.Text = ""
        TxtOutRHRig.Text = ""
        TxtPowerReact.Text = ""
        TxtOutRHPro.Text = ""
        TxtOutRHPro.BackColor = Color.FromKnownColor(KnownColor.Window)
        TxtCapacity.Text = ""
        TxtCapacity24h.Text = ""

        WarningCalc.Visible = False
        ButtonPrint.Enabled = False
        ButtonPDF.Enabled = False
        ' Clears every result so nothing from a calculation done under the previous mode stays
        ' visible; printing stays off until new results exist.
        ProgressBarPowerReg.Value = 0

        '###########################################################
        'cancella valori strumenti
        Label_TempSteam.Text = "0 °C"
        ' Placeholder readings shown while no calculation has been run for the new mode.
        Label_FlowSteam.Text = "0 Kg/h"
        Label_FlowGas.Text = "0 m3/h"

        If RadioButtonRegEle.Checked Then

            ChangeSteamBar.Visible = False
            Label_SteamBar.Visible = False
            Label_TempSteam.Visible = False
            Label_FlowSteam.Visible = False
            Label_FlowGas.Visible = False

            ' A zero total is shown as an empty box rather than "0"; any other value is converted
            ' implicitly to text.
            If TotalPowerSupply = 0 Then
                TxtPowerSupply.Text = ""
            Else
                TxtPowerSupply.Text = TotalPowerSupply
            End If

        ElseIf RadioButtonRegVap.Checked Then

            ChangeSteamBar.Visible = True
            Label_SteamBar.Visible = True
            Label_TempSteam.Visible = True
            Label_FlowSteam.Visible = True
            Label_FlowGas.Visible = False

            ' Non-electric modes show the total minus ReactvationPowerSupply; for example, 30 and
            ' 18 give 12. Unlike the electric branch, a zero result is shown as "0" instead of
            ' being blanked.
            TxtPowerSupply.Text = TotalPowerSupply - ReactvationPowerSupply

        Else

            ' Covers any state in which neither RegEle nor RegVap is checked, and is the only
            ' branch that shows Label_FlowGas.
            ChangeSteamBar.Visible = False
            Label_SteamBar.Visible = False
            Label_TempSteam.Visible = False
            Label_FlowSteam.Visible = False
            Label_FlowGas.Visible = True

            TxtPowerSupply.Text = TotalPowerSupply - ReactvationPowerSupply

        End If


    End Sub

End Class
