' Filters keystrokes and tidies the text of the form's numeric text boxes, and selects a box's
' whole text when it gains focus or is clicked. Each KeyPress handler turns the typed character
' into a code and passes it to Calculate_Sub.NUMBERS_ONLY with the box's current text and three
' flags. It then writes the returned code back as the character, so the helper decides what
' reaches the box. Before that, each one copies the box's text into the shared field Oldcarica if
' the text is numeric. Leave handlers rewrite a box's text through Calculate_Sub.FORMAT_NUM. Enter
' and Click handlers select the full text so the next keystroke overwrites the value.
Partial Public Class FormUtility
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Click is handled as well as Enter because a mouse click that gives focus places the caret
    ''' where the pointer lands, which undoes a selection made during Enter. Selecting again on
    ''' Click keeps the select-all behaviour for mouse users.
    ''' </summary>
    Private Sub TxtInFoot_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInFoot.Text) Then
            ' The start is set before the length because SelectionLength counts from
            ' SelectionStart. For text "12.5", start 0 and length 4 cover every character. An
            ' empty box skips the block and keeps its caret as it is.
            TxtInFoot.SelectionStart = 0
            TxtInFoot.SelectionLength = TxtInFoot.Text.Length
        End If
    End Sub
    ''' <summary>
    ''' Enter fires whenever the box gains focus, including by Tab, so keyboard users get the same
    ''' full selection as the Click handler gives mouse users.
    ''' </summary>
    Private Sub TxtInFoot_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInFoot.Text) Then
            TxtInFoot.SelectionStart = 0
            TxtInFoot.SelectionLength = TxtInFoot.Text.Length
        End If
    End Sub
    ''' <summary>
    ''' KeyPress fires before the character is inserted, so every handler of this shape still sees
    ''' the box's previous text and can swap or keep the incoming character. The only differences
    ''' between the handlers are the box they read and the three flags they pass.
    ''' </summary>
    Private Sub TxtInTF_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Asc gives the character's code in the current code page, and it is stored in a Short
        ' because NUMBERS_ONLY receives and returns the code in that form. Typing "x" gives 120,
        ' and typing "5" gives 53.
        Dim keynumber As Short = Asc(e.KeyChar)
        ' The copy happens before the keystroke is applied, so Oldcarica holds the last numeric
        ' value the box had. If the text is not numeric, such as an empty box, the field keeps
        ' whatever was stored before. Every box writes to the same field, so its value comes from
        ' whichever box last received a key while holding a number.
        If IsNumeric(TxtInTF.Text) Then Oldcarica = TxtInTF.Text
        ' The flags True, True, True are the same ones TxtInTdb1 to TxtInTdb4 pass, so these five
        ' boxes are filtered alike. Changing a flag here changes only this box.
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInTF.Text, keynumber, True, True, True)
        ' Setting KeyChar replaces the character the TextBox will insert with the one for the
        ' returned code. If the helper returns the original code, the keystroke goes through
        ' unchanged.
        e.KeyChar = Chr(keynumber)
    End Sub
    ''' <summary>
    ''' This box passes True, True, False. TxtInXIP, TxtInRH1 to TxtInRH4 and TxtInAbs1 to TxtInAbs4
    ''' pass the same flags, so a change to the last flag separates this box from the TxtInTF/Tdb
    ''' group.
    ''' </summary>
    Private Sub TxtInXSI_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInXSI.Text) Then Oldcarica = TxtInXSI.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInXSI.Text, keynumber, True, True, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    Private Sub TxtInXIP_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInXIP.Text) Then Oldcarica = TxtInXIP.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInXIP.Text, keynumber, True, True, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    ''' <summary>
    ''' This box passes True, False, False. TxtInQIP, TxtInMetri, TxtInFoot, TxtInQ1, TxtInQ2,
    ''' TxtOutQ3 and TxtInQProcess pass the same flags, which differ from the XSI group only in the
    ''' second flag.
    ''' </summary>
    Private Sub TxtInQSI_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInQSI.Text) Then Oldcarica = TxtInQSI.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInQSI.Text, keynumber, True, False, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    Private Sub TxtInQIP_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInQIP.Text) Then Oldcarica = TxtInQIP.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInQIP.Text, keynumber, True, False, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    Private Sub TxtInMetri_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInMetri.Text) Then Oldcarica = TxtInMetri.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInMetri.Text, keynumber, True, False, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    ''' <summary>
    ''' Besides this filtering, TxtInFoot has the same select-all Enter and Click handlers as the
    ''' other boxes, so a stored value is highlighted and replaced by the first filtered keystroke.
    ''' </summary>
    Private Sub TxtInFoot_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInFoot.Text) Then Oldcarica = TxtInFoot.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInFoot.Text, keynumber, True, False, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    ''' <summary>
    ''' Same steps and flags as TxtInTF. Oldcarica is captured only while the text is numeric, so a
    ''' half-typed entry does not overwrite the last good value.
    ''' </summary>
    Private Sub TxtInTdb1_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInTdb1.Text) Then Oldcarica = TxtInTdb1.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInTdb1.Text, keynumber, True, True, True)
        e.KeyChar = Chr(keynumber)
    End Sub
    Private Sub TxtInTdb2_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInTdb2.Text) Then Oldcarica = TxtInTdb2.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInTdb2.Text, keynumber, True, True, True)
        e.KeyChar = Chr(keynumber)
    End Sub
    Private Sub TxtInTdb3_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInTdb3.Text) Then Oldcarica = TxtInTdb3.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInTdb3.Text, keynumber, True, True, True)
        e.KeyChar = Chr(keynumber)
    End Sub
    Private Sub TxtInTdb4_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInTdb4.Text) Then Oldcarica = TxtInTdb4.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInTdb4.Text, keynumber, True, True, True)
        e.KeyChar = Chr(keynumber)
    End Sub
    ''' <summary>
    ''' Same flags as TxtInXSI. Its Leave handler formats with FORMAT_NUM(…, True, 1), like the Tdb
    ''' boxes, even though the Tdb boxes filter keystrokes with a different last flag.
    ''' </summary>
    Private Sub TxtInRH1_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInRH1.Text) Then Oldcarica = TxtInRH1.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInRH1.Text, keynumber, True, True, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    Private Sub TxtInRH2_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInRH2.Text) Then Oldcarica = TxtInRH2.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInRH2.Text, keynumber, True, True, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    Private Sub TxtInRH3_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInRH3.Text) Then Oldcarica = TxtInRH3.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInRH3.Text, keynumber, True, True, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    Private Sub TxtInRH4_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInRH4.Text) Then Oldcarica = TxtInRH4.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInRH4.Text, keynumber, True, True, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    ''' <summary>
    ''' Keystrokes are filtered with the same flags as the RH boxes. Its Leave handler is where it
    ''' differs from them, because it passes 2 instead of 1 to FORMAT_NUM.
    ''' </summary>
    Private Sub TxtInAbs1_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInAbs1.Text) Then Oldcarica = TxtInAbs1.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInAbs1.Text, keynumber, True, True, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    Private Sub TxtInAbs2_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInAbs2.Text) Then Oldcarica = TxtInAbs2.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInAbs2.Text, keynumber, True, True, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    Private Sub TxtInAbs3_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInAbs3.Text) Then Oldcarica = TxtInAbs3.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInAbs3.Text, keynumber, True, True, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    Private Sub TxtInAbs4_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInAbs4.Text) Then Oldcarica = TxtInAbs4.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInAbs4.Text, keynumber, True, True, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    ''' <summary>
    ''' Same flags as TxtInQSI, and its Leave handler formats with False and 0, the same values used
    ''' for TxtInQ2, TxtOutQ3 and TxtInQProcess.
    ''' </summary>
    Private Sub TxtInQ1_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInQ1.Text) Then Oldcarica = TxtInQ1.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInQ1.Text, keynumber, True, False, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    Private Sub TxtInQ2_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInQ2.Text) Then Oldcarica = TxtInQ2.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInQ2.Text, keynumber, True, False, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    ''' <summary>
    ''' TxtOutQ3 takes keyboard input in exactly the same way as the Q input boxes. It also has its
    ''' own Leave, Enter and Click handlers, so it is edited and formatted like TxtInQ1 and TxtInQ2.
    ''' </summary>
    Private Sub TxtOutQ3_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtOutQ3.Text) Then Oldcarica = TxtOutQ3.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtOutQ3.Text, keynumber, True, False, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    ''' <summary>
    ''' Same steps and flags as TxtInQ1. Because Oldcarica is shared, a keystroke here overwrites a
    ''' value stored there by any other box.
    ''' </summary>
    Private Sub TxtInQProcess_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim keynumber As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInQProcess.Text) Then Oldcarica = TxtInQProcess.Text
        keynumber = Calculate_Sub.NUMBERS_ONLY(TxtInQProcess.Text, keynumber, True, False, False)
        e.KeyChar = Chr(keynumber)
    End Sub
    ''' <summary>
    ''' Leave fires when focus moves to another control, so whatever the user typed is replaced by
    ''' the FORMAT_NUM result before another box is edited. The arguments True and 1 are shared with
    ''' TxtInTdb2 to TxtInTdb4 and TxtInRH1 to TxtInRH4.
    ''' </summary>
    Private Sub TxtInTdb1_Leave(sender As Object, e As EventArgs)
        ' Assigning Text replaces the whole contents and drops any selection. The next Enter
        ' therefore selects the formatted string, not what was typed.
        TxtInTdb1.Text = Calculate_Sub.FORMAT_NUM(TxtInTdb1.Text, True, 1)
    End Sub
    Private Sub TxtInTdb2_Leave(sender As Object, e As EventArgs)
        TxtInTdb2.Text = Calculate_Sub.FORMAT_NUM(TxtInTdb2.Text, True, 1)
    End Sub
    Private Sub TxtInTdb3_Leave(sender As Object, e As EventArgs)
        TxtInTdb3.Text = Calculate_Sub.FORMAT_NUM(TxtInTdb3.Text, True, 1)
    End Sub
    Private Sub TxtInTdb4_Leave(sender As Object, e As EventArgs)
        TxtInTdb4.Text = Calculate_Sub.FORMAT_NUM(TxtInTdb4.Text, True, 1)
    End Sub
    Private Sub TxtInRH1_Leave(sender As Object, e As EventArgs)
        TxtInRH1.Text = Calculate_Sub.FORMAT_NUM(TxtInRH1.Text, True, 1)
    End Sub
    Private Sub TxtInRH2_Leave(sender As Object, e As EventArgs)
        TxtInRH2.Text = Calculate_Sub.FORMAT_NUM(TxtInRH2.Text, True, 1)
    End Sub
    Private Sub TxtInRH3_Leave(sender As Object, e As EventArgs)
        TxtInRH3.Text = Calculate_Sub.FORMAT_NUM(TxtInRH3.Text, True, 1)
    End Sub
    Private Sub TxtInRH4_Leave(sender As Object, e As EventArgs)
        TxtInRH4.Text = Calculate_Sub.FORMAT_NUM(TxtInRH4.Text, True, 1)
    End Sub
    ''' <summary>
    ''' The Abs boxes pass True with 2, the only Leave handlers here that use 2, so their formatted
    ''' text differs from the Tdb and RH boxes.
    ''' </summary>
    Private Sub TxtInAbs1_Leave(sender As Object, e As EventArgs)
        TxtInAbs1.Text = Calculate_Sub.FORMAT_NUM(TxtInAbs1.Text, True, 2)
    End Sub
    Private Sub TxtInAbs2_Leave(sender As Object, e As EventArgs)
        TxtInAbs2.Text = Calculate_Sub.FORMAT_NUM(TxtInAbs2.Text, True, 2)
    End Sub
    Private Sub TxtInAbs3_Leave(sender As Object, e As EventArgs)
        TxtInAbs3.Text = Calculate_Sub.FORMAT_NUM(TxtInAbs3.Text, True, 2)
    End Sub
    Private Sub TxtInAbs4_Leave(sender As Object, e As EventArgs)
        TxtInAbs4.Text = Calculate_Sub.FORMAT_NUM(TxtInAbs4.Text, True, 2)
    End Sub
    ''' <summary>
    ''' The Q boxes pass False and 0 to FORMAT_NUM, unlike the True/1 and True/2 pairs used for the
    ''' Tdb, RH and Abs boxes.
    ''' </summary>
    Private Sub TxtInQ1_Leave(sender As Object, e As EventArgs)
        TxtInQ1.Text = Calculate_Sub.FORMAT_NUM(TxtInQ1.Text, False, 0)
    End Sub
    Private Sub TxtInQ2_Leave(sender As Object, e As EventArgs)
        TxtInQ2.Text = Calculate_Sub.FORMAT_NUM(TxtInQ2.Text, False, 0)
    End Sub
    Private Sub TxtOutQ3_Leave(sender As Object, e As EventArgs)
        TxtOutQ3.Text = Calculate_Sub.FORMAT_NUM(TxtOutQ3.Text, False, 0)
    End Sub
    ''' <summary>
    ''' Same formatting call as the other Q boxes, so TxtInQProcess is normalised with the same
    ''' False and 0 values when focus leaves it.
    ''' </summary>
    Private Sub TxtInQProcess_Leave(sender As Object, e As EventArgs)
        TxtInQProcess.Text = Calculate_Sub.FORMAT_NUM(TxtInQProcess.Text, False, 0)
    End Sub
    ''' <summary>
    ''' Each box has a pair of handlers, Enter and Click, with identical bodies. Changing the
    ''' selection rule means editing both methods of every pair.
    ''' </summary>
    Private Sub TxtInTdb1_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInTdb1.Text) Then
            TxtInTdb1.SelectionStart = 0
            TxtInTdb1.SelectionLength = TxtInTdb1.Text.Length
        End If
    End Sub
    ''' <summary>
    ''' Repeats the Enter selection after a mouse click, since the click would otherwise put a caret
    ''' where the pointer landed inside the text.
    ''' </summary>
    Private Sub TxtInTdb1_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInTdb1.Text) Then
            TxtInTdb1.SelectionStart = 0
            TxtInTdb1.SelectionLength = TxtInTdb1.Text.Length
        End If
    End Sub
    Private Sub TxtInTdb2_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInTdb2.Text) Then
            TxtInTdb2.SelectionStart = 0
            TxtInTdb2.SelectionLength = TxtInTdb2.Text.Length
        End If
    End Sub
    Private Sub TxtInTdb2_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInTdb2.Text) Then
            TxtInTdb2.SelectionStart = 0
            TxtInTdb2.SelectionLength = TxtInTdb2.Text.Length
        End If
    End Sub
    Private Sub TxtInTdb3_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInTdb3.Text) Then
            TxtInTdb3.SelectionStart = 0
            TxtInTdb3.SelectionLength = TxtInTdb3.Text.Length
        End If
    End Sub
    Private Sub TxtInTdb3_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInTdb3.Text) Then
            TxtInTdb3.SelectionStart = 0
            TxtInTdb3.SelectionLength = TxtInTdb3.Text.Length
        End If
    End Sub
    Private Sub TxtInTdb4_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInTdb4.Text) Then
            TxtInTdb4.SelectionStart = 0
            TxtInTdb4.SelectionLength = TxtInTdb4.Text.Length
        End If
    End Sub
    Private Sub TxtInTdb4_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInTdb4.Text) Then
            TxtInTdb4.SelectionStart = 0
            TxtInTdb4.SelectionLength = TxtInTdb4.Text.Length
        End If
    End Sub
    ''' <summary>
    ''' Same Enter selection as the Tdb boxes. TxtInRH1 gets this selection after its Leave handler
    ''' has reformatted the value.
    ''' </summary>
    Private Sub TxtInRH1_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInRH1.Text) Then
            TxtInRH1.SelectionStart = 0
            TxtInRH1.SelectionLength = TxtInRH1.Text.Length
        End If
    End Sub
    Private Sub TxtInRH1_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInRH1.Text) Then
            TxtInRH1.SelectionStart = 0
            TxtInRH1.SelectionLength = TxtInRH1.Text.Length
        End If
    End Sub
    Private Sub TxtInRH2_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInRH2.Text) Then
            TxtInRH2.SelectionStart = 0
            TxtInRH2.SelectionLength = TxtInRH2.Text.Length
        End If
    End Sub
    Private Sub TxtInRH2_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInRH2.Text) Then
            TxtInRH2.SelectionStart = 0
            TxtInRH2.SelectionLength = TxtInRH2.Text.Length
        End If
    End Sub
    Private Sub TxtInRH3_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInRH3.Text) Then
            TxtInRH3.SelectionStart = 0
            TxtInRH3.SelectionLength = TxtInRH3.Text.Length
        End If
    End Sub
    Private Sub TxtInRH3_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInRH3.Text) Then
            TxtInRH3.SelectionStart = 0
            TxtInRH3.SelectionLength = TxtInRH3.Text.Length
        End If
    End Sub
    Private Sub TxtInRH4_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInRH4.Text) Then
            TxtInRH4.SelectionStart = 0
            TxtInRH4.SelectionLength = TxtInRH4.Text.Length
        End If
    End Sub
    Private Sub TxtInRH4_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInRH4.Text) Then
            TxtInRH4.SelectionStart = 0
            TxtInRH4.SelectionLength = TxtInRH4.Text.Length
        End If
    End Sub
    ''' <summary>
    ''' Selecting the whole two-argument-formatted text lets a new number replace it in one
    ''' keystroke, with no manual deletion.
    ''' </summary>
    Private Sub TxtInAbs1_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInAbs1.Text) Then
            TxtInAbs1.SelectionStart = 0
            TxtInAbs1.SelectionLength = TxtInAbs1.Text.Length
        End If
    End Sub
    Private Sub TxtInAbs1_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInAbs1.Text) Then
            TxtInAbs1.SelectionStart = 0
            TxtInAbs1.SelectionLength = TxtInAbs1.Text.Length
        End If
    End Sub
    Private Sub TxtInAbs2_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInAbs2.Text) Then
            TxtInAbs2.SelectionStart = 0
            TxtInAbs2.SelectionLength = TxtInAbs2.Text.Length
        End If
    End Sub
    Private Sub TxtInAbs2_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInAbs2.Text) Then
            TxtInAbs2.SelectionStart = 0
            TxtInAbs2.SelectionLength = TxtInAbs2.Text.Length
        End If
    End Sub
    Private Sub TxtInAbs3_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInAbs3.Text) Then
            TxtInAbs3.SelectionStart = 0
            TxtInAbs3.SelectionLength = TxtInAbs3.Text.Length
        End If
    End Sub
    Private Sub TxtInAbs3_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInAbs3.Text) Then
            TxtInAbs3.SelectionStart = 0
            TxtInAbs3.SelectionLength = TxtInAbs3.Text.Length
        End If
    End Sub
    Private Sub TxtInAbs4_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInAbs4.Text) Then
            TxtInAbs4.SelectionStart = 0
            TxtInAbs4.SelectionLength = TxtInAbs4.Text.Length
        End If
    End Sub

    Private Sub TxtInAbs4_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInAbs4.Text) Then
            TxtInAbs4.SelectionStart = 0
            TxtInAbs4.SelectionLength = TxtInAbs4.Text.Length
        End If
    End Sub
    ''' <summary>
    ''' Same select-all for TxtInQ1, whose Leave formatting uses False and 0.
    ''' </summary>
    Private Sub TxtInQ1_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInQ1.Text) Then
            TxtInQ1.SelectionStart = 0
            TxtInQ1.SelectionLength = TxtInQ1.Text.Length
        End If
    End Sub
    Private Sub TxtInQ1_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInQ1.Text) Then
            TxtInQ1.SelectionStart = 0
            TxtInQ1.SelectionLength = TxtInQ1.Text.Length
        End If
    End Sub
    Private Sub TxtInQ2_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInQ2.Text) Then
            TxtInQ2.SelectionStart = 0
            TxtInQ2.SelectionLength = TxtInQ2.Text.Length
        End If
    End Sub
    Private Sub TxtInQ2_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInQ2.Text) Then
            TxtInQ2.SelectionStart = 0
            TxtInQ2.SelectionLength = TxtInQ2.Text.Length
        End If
    End Sub
    ''' <summary>
    ''' TxtOutQ3 is selected on focus in the same way as the input boxes, which fits the handlers
    ''' above that accept typing into it.
    ''' </summary>
    Private Sub TxtOutQ3_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtOutQ3.Text) Then
            TxtOutQ3.SelectionStart = 0
            TxtOutQ3.SelectionLength = TxtOutQ3.Text.Length
        End If
    End Sub
    Private Sub TxtOutQ3_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtOutQ3.Text) Then
            TxtOutQ3.SelectionStart = 0
            TxtOutQ3.SelectionLength = TxtOutQ3.Text.Length
        End If
    End Sub
    ''' <summary>
    ''' Same select-all as the other boxes.
    ''' </summary>
    Private Sub TxtInQProcess_Enter(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInQProcess.Text) Then
            TxtInQProcess.SelectionStart = 0
            TxtInQProcess.SelectionLength = TxtInQProcess.Text.Length
        End If
    End Sub
    ''' <summary>
    ''' Click partner of the Enter handler above. It reselects after a mouse click and, like every
    ''' Click handler here, leaves an empty box untouched.
    ''' </summary>
    Private Sub TxtInQProcess_Click(sender As Object, e As EventArgs)
        ' Seleziona tutto il testo quando clicco all'interno 
        If Not String.IsNullOrEmpty(TxtInQProcess.Text) Then
            TxtInQProcess.SelectionStart = 0
            ' Length is read from Text at call time, so the selection always matches the current
            ' contents, including text just rewritten by the Leave handler.
            TxtInQProcess.SelectionLength = TxtInQProcess.Text.Length
        End If
    End Sub
End Class
