' Filters keystrokes and tidies numeric entry for the text boxes of FormUtility2. Each box's
' KeyPress handler first copies the box's current text into the shared Oldcarica field when that
' text is numeric. It then passes the pending key code through NUMBERS_ONLY and writes the
' returned code back into the event, so the box receives whatever character that function hands
' back. Leave handlers run when editing ends and rewrite a box's text through FORMAT_NUM, with a
' fixed number of decimals for each group of boxes. The form-level KeyPress turns Enter into a
' move to the next control, and that move in turn triggers the Leave reformatting of the box being
' left.
Option Strict Off

Partial Public Class FormUtility2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles key presses raised on the form. WinForms raises this for keys typed into child
    ''' controls only when the form's KeyPreview is set, and in that case it fires before the
    ''' control's own KeyPress handler. Option Strict Off is what lets the Integer returned by Asc
    ''' be stored in a Short without an explicit conversion.
    ''' </summary>
    Private Sub FormUtility2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Dim K As Short
        K = Asc(e.KeyChar)
        ' 13 is the carriage return that the Enter key produces. SelectNextControl moves forward
        ' through tab-stop controls, including nested ones, and wraps from the last control back
        ' to the first. e.Handled is left unchanged here.
        If K = 13 Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub


    '*****************************************************************************************************
    Private Sub TxtInRH1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInRH1.KeyPress
        ' KeyPress fires before the character is inserted. So if the box holds "45" and the user
        ' types 6, KeyAscii is 54 while TxtInRH1.Text is still "45".
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' Oldcarica is a single field shared by every handler here. It ends up holding the
        ' pre-keystroke text of whichever box last took a key while its contents were numeric. An
        ' empty box is not numeric, so Oldcarica keeps its earlier value.
        If IsNumeric(TxtInRH1.Text) Then Oldcarica = TxtInRH1.Text
        ' NUMBERS_ONLY receives the current text and the key, and returns the code to use instead.
        ' The three flags are True, True, False for most boxes and differ only in the groups noted
        ' further down.
        KeyAscii = NUMBERS_ONLY(TxtInRH1.Text, KeyAscii, True, True, False)
        ' Writing KeyChar back is what makes the filter take effect, because the text box inserts
        ' the returned character rather than the one typed. Without this line every key would pass
        ' through unchanged.
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInRH2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInRH2.KeyPress
        ' Same sequence as TxtInRH1, but each handler must pass its own box's text, since that
        ' text is what NUMBERS_ONLY gets alongside the key.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInRH2.Text) Then Oldcarica = TxtInRH2.Text
        KeyAscii = NUMBERS_ONLY(TxtInRH2.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInRH3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInRH3.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInRH3.Text) Then Oldcarica = TxtInRH3.Text
        KeyAscii = NUMBERS_ONLY(TxtInRH3.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInAbs1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInAbs1.KeyPress
        ' The Abs boxes are filtered exactly like the RH boxes. They differ only in being
        ' formatted to two decimals on Leave rather than one.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInAbs1.Text) Then Oldcarica = TxtInAbs1.Text
        KeyAscii = NUMBERS_ONLY(TxtInAbs1.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInAbs2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInAbs2.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInAbs2.Text) Then Oldcarica = TxtInAbs2.Text
        KeyAscii = NUMBERS_ONLY(TxtInAbs2.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInAbs3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInAbs3.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInAbs3.Text) Then Oldcarica = TxtInAbs3.Text
        KeyAscii = NUMBERS_ONLY(TxtInAbs3.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInTdb1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInTdb1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInTdb1.Text) Then Oldcarica = TxtInTdb1.Text
        ' TxtInTdb1, TxtInTdb2 and TxtInTdb3 are the only handlers here that pass True as the
        ' third flag. Changing the flags for one Tdb box without the other two would make them
        ' accept keys differently.
        KeyAscii = NUMBERS_ONLY(TxtInTdb1.Text, KeyAscii, True, True, True)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInTdb2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInTdb2.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInTdb2.Text) Then Oldcarica = TxtInTdb2.Text
        KeyAscii = NUMBERS_ONLY(TxtInTdb2.Text, KeyAscii, True, True, True)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInTdb3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInTdb3.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtInTdb3.Text) Then Oldcarica = TxtInTdb3.Text
        KeyAscii = NUMBERS_ONLY(TxtInTdb3.Text, KeyAscii, True, True, True)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************



    '*****************************************************************************************************
    Private Sub TxtLenghtRoom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLenghtRoom.KeyPress
        ' TxtLenghtRoom keeps the misspelled control name. The handler is bound through Handles to
        ' that exact name, so renaming the control means updating this clause too.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtLenghtRoom.Text) Then Oldcarica = TxtLenghtRoom.Text
        KeyAscii = NUMBERS_ONLY(TxtLenghtRoom.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtWidthRoom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtWidthRoom.KeyPress
        ' Room and door size boxes use the same True, True, False flags as the RH boxes.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtWidthRoom.Text) Then Oldcarica = TxtWidthRoom.Text
        KeyAscii = NUMBERS_ONLY(TxtWidthRoom.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtHeightRoom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtHeightRoom.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtHeightRoom.Text) Then Oldcarica = TxtHeightRoom.Text
        KeyAscii = NUMBERS_ONLY(TxtHeightRoom.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtWidthDoor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtWidthDoor.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtWidthDoor.Text) Then Oldcarica = TxtWidthDoor.Text
        KeyAscii = NUMBERS_ONLY(TxtWidthDoor.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtHeightDoor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtHeightDoor.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtHeightDoor.Text) Then Oldcarica = TxtHeightDoor.Text
        KeyAscii = NUMBERS_ONLY(TxtHeightDoor.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtMinHrDoor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMinHrDoor.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtMinHrDoor.Text) Then Oldcarica = TxtMinHrDoor.Text
        ' TxtMinHrDoor, TxtTimesHrDoor, TxtMechanicalVent and TxtNumPeople pass False as the
        ' second flag, and they are the only handlers here that do. NUMBERS_ONLY is therefore
        ' asked to treat these four differently from the rest.
        KeyAscii = NUMBERS_ONLY(TxtMinHrDoor.Text, KeyAscii, True, False, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtTimesHrDoor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTimesHrDoor.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtTimesHrDoor.Text) Then Oldcarica = TxtTimesHrDoor.Text
        ' Same flags as TxtMinHrDoor; keep the two in step if one of them changes.
        KeyAscii = NUMBERS_ONLY(TxtTimesHrDoor.Text, KeyAscii, True, False, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtMechanicalVent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMechanicalVent.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtMechanicalVent.Text) Then Oldcarica = TxtMechanicalVent.Text
        KeyAscii = NUMBERS_ONLY(TxtMechanicalVent.Text, KeyAscii, True, False, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtNumPeople_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNumPeople.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtNumPeople.Text) Then Oldcarica = TxtNumPeople.Text
        ' TxtNumPeople shares the False second flag with the door and vent boxes above.
        KeyAscii = NUMBERS_ONLY(TxtNumPeople.Text, KeyAscii, True, False, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtTotalLoadOther_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTotalLoadOther.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtTotalLoadOther.Text) Then Oldcarica = TxtTotalLoadOther.Text
        ' TxtTotalLoadOther returns to the True, True, False pattern.
        KeyAscii = NUMBERS_ONLY(TxtTotalLoadOther.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    '*****************************************************************************************************
    Private Sub TxtOpenHoles_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOpenHoles.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' TxtOpenHoles follows the same True, True, False pattern.
        If IsNumeric(TxtOpenHoles.Text) Then Oldcarica = TxtOpenHoles.Text
        KeyAscii = NUMBERS_ONLY(TxtOpenHoles.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub TxtPool_Length1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPool_Length1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' The pool size boxes use the same flags as the room size boxes.
        If IsNumeric(TxtPool_Length1.Text) Then Oldcarica = TxtPool_Length1.Text
        KeyAscii = NUMBERS_ONLY(TxtPool_Length1.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtPool_Width1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPool_Width1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtPool_Width1.Text) Then Oldcarica = TxtPool_Width1.Text
        KeyAscii = NUMBERS_ONLY(TxtPool_Width1.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************


    '*****************************************************************************************************
    Private Sub TxtPoolWaterTdb1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPoolWaterTdb1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' TxtPoolWaterTdb1 and TxtPoolTdb1 pass False as the third flag, unlike TxtInTdb1 to
        ' TxtInTdb3. Aligning Tdb behaviour across the form therefore means changing these calls
        ' separately.
        If IsNumeric(TxtPoolWaterTdb1.Text) Then Oldcarica = TxtPoolWaterTdb1.Text
        KeyAscii = NUMBERS_ONLY(TxtPoolWaterTdb1.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtPoolTdb1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPoolTdb1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtPoolTdb1.Text) Then Oldcarica = TxtPoolTdb1.Text
        KeyAscii = NUMBERS_ONLY(TxtPoolTdb1.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtPoolRH1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPoolRH1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' TxtPoolRH1 is filtered like TxtInRH1. None of the pool boxes has a Leave handler among
        ' those shown here.
        If IsNumeric(TxtPoolRH1.Text) Then Oldcarica = TxtPoolRH1.Text
        KeyAscii = NUMBERS_ONLY(TxtPoolRH1.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtPoolAbs1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPoolAbs1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If IsNumeric(TxtPoolAbs1.Text) Then Oldcarica = TxtPoolAbs1.Text
        KeyAscii = NUMBERS_ONLY(TxtPoolAbs1.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtVolRoom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtVolRoom.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' Setting Text from code does not raise KeyPress. So a value written into TxtVolRoom by a
        ' calculation bypasses this filter and does not update Oldcarica.
        If IsNumeric(TxtVolRoom.Text) Then Oldcarica = TxtVolRoom.Text
        KeyAscii = NUMBERS_ONLY(TxtVolRoom.Text, KeyAscii, True, True, False)
        e.KeyChar = Chr(KeyAscii)
    End Sub
    '*****************************************************************************************************
    '*****************************************************************************************************
    Private Sub TxtInTdb1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInTdb1.Leave
        ' Leave fires whenever focus moves away, including the move made by the Enter handling
        ' above. The text is then replaced outright by FORMAT_NUM's result with one decimal.
        ' Assigning Text here raises no KeyPress, so Oldcarica is not touched.
        TxtInTdb1.Text = FORMAT_NUM(TxtInTdb1.Text, True, 1)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInTdb2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInTdb2.Leave
        TxtInTdb2.Text = FORMAT_NUM(TxtInTdb2.Text, True, 1)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInTdb3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInTdb3.Leave
        TxtInTdb3.Text = FORMAT_NUM(TxtInTdb3.Text, True, 1)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInRH1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInRH1.Leave
        ' The RH boxes are reformatted with one decimal, the same as the Tdb boxes.
        TxtInRH1.Text = FORMAT_NUM(TxtInRH1.Text, True, 1)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInRH2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInRH2.Leave
        TxtInRH2.Text = FORMAT_NUM(TxtInRH2.Text, True, 1)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInRH3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInRH3.Leave
        TxtInRH3.Text = FORMAT_NUM(TxtInRH3.Text, True, 1)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInAbs1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInAbs1.Leave
        ' The Abs boxes are passed 2 as the decimal count, against 1 for the Tdb and RH boxes. The
        ' second argument, True, is the same in every FORMAT_NUM call here.
        TxtInAbs1.Text = FORMAT_NUM(TxtInAbs1.Text, True, 2)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInAbs2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInAbs2.Leave
        TxtInAbs2.Text = FORMAT_NUM(TxtInAbs2.Text, True, 2)
    End Sub
    '*****************************************************************************************************
    Private Sub TxtInAbs3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInAbs3.Leave
        TxtInAbs3.Text = FORMAT_NUM(TxtInAbs3.Text, True, 2)
    End Sub
    '*****************************************************************************************************

    '*****************************************************************************************************
    Private Sub TxtLenghtRoom_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLenghtRoom.Leave
        ' TxtLenghtRoom is reformatted with one decimal, like the Tdb and RH boxes. Its filter
        ' flags match the RH boxes, so a value accepted by the keystroke filter then gets the same
        ' Leave treatment.
        TxtLenghtRoom.Text = FORMAT_NUM(TxtLenghtRoom.Text, True, 1)
    End Sub
    '****************************************************************************************************

End Class
