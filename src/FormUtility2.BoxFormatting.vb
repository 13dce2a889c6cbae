Partial Public Class FormUtility2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Leave handler writes FORMAT_NUM's result back into the box it read from. Whatever
    ''' FORMAT_NUM returns for blank or non-numeric text is what the user sees afterwards.
    ''' </summary>
    Private Sub TxtWidthRoom_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWidthRoom.Leave
        TxtWidthRoom.Text = FORMAT_NUM(TxtWidthRoom.Text, True, 1)
    End Sub

    Private Sub TxtHeightRoom_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHeightRoom.Leave
        TxtHeightRoom.Text = FORMAT_NUM(TxtHeightRoom.Text, True, 1)
    End Sub

    ''' <summary>
    ''' Door width and height use the same True and 1 pair as the room sizes. The door's minutes and
    ''' times per hour below use False and 0, so the two groups cannot share one handler unless that
    ''' split is kept.
    ''' </summary>
    Private Sub TxtWidthDoor_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWidthDoor.Leave
        TxtWidthDoor.Text = FORMAT_NUM(TxtWidthDoor.Text, True, 1)
    End Sub

    ''' <summary>
    ''' FORMAT_NUM runs again on every exit from the box, even on its own earlier output. Repeated
    ''' visits therefore leave the text unchanged only if FORMAT_NUM returns its own output
    ''' unchanged.
    ''' </summary>
    Private Sub TxtHeightDoor_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHeightDoor.Leave
        TxtHeightDoor.Text = FORMAT_NUM(TxtHeightDoor.Text, True, 1)
    End Sub

    ''' <summary>
    ''' The False and 0 pair here is the same argument pair the mixing form passes when it writes
    ''' the derived flows Q1, Q2 and Q3.
    ''' </summary>
    Private Sub TxtMinHrDoor_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMinHrDoor.Leave
        ' TxtMinHrDoor, TxtTimesHrDoor, TxtMechanicalVent and TxtNumPeople pass False and 0, while
        ' the other fields pass True. Keep the arguments per field when copying a handler.
        TxtMinHrDoor.Text = FORMAT_NUM(TxtMinHrDoor.Text, False, 0)
    End Sub

    ''' <summary>
    ''' Times per hour is a whole count and is formatted exactly like the minutes box above it.
    ''' </summary>
    Private Sub TxtTimesHrDoor_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTimesHrDoor.Leave
        TxtTimesHrDoor.Text = FORMAT_NUM(TxtTimesHrDoor.Text, False, 0)
    End Sub

    ''' <summary>
    ''' Mechanical ventilation is grouped with the counts, so it gets False and 0 rather than the
    ''' one-decimal pair of the room sizes.
    ''' </summary>
    Private Sub TxtMechanicalVent_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMechanicalVent.Leave
        TxtMechanicalVent.Text = FORMAT_NUM(TxtMechanicalVent.Text, False, 0)
    End Sub

    ''' <summary>
    ''' The total of other loads uses the one-decimal pair, unlike the count boxes on either side of
    ''' it in this list.
    ''' </summary>
    Private Sub TxtTotalLoadOther_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTotalLoadOther.Leave
        TxtTotalLoadOther.Text = FORMAT_NUM(TxtTotalLoadOther.Text, True, 1)
    End Sub

    ''' <summary>
    ''' The number of people uses False and 0, like the other counts.
    ''' </summary>
    Private Sub TxtNumPeople_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNumPeople.Leave
        TxtNumPeople.Text = FORMAT_NUM(TxtNumPeople.Text, False, 0)
    End Sub

    Private Sub TxtOpenHoles_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOpenHoles.Leave
        ' TxtOpenHoles and TxtPoolAbs1 are the only fields that pass 2 as the last argument; the
        ' other True fields pass 1.
        TxtOpenHoles.Text = FORMAT_NUM(TxtOpenHoles.Text, True, 2)
    End Sub

    ''' <summary>
    ''' Pool length and width use the same one-decimal pair as the room and door dimensions.
    ''' </summary>
    Private Sub TxtPool_Length1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPool_Length1.Leave
        TxtPool_Length1.Text = FORMAT_NUM(TxtPool_Length1.Text, True, 1)
    End Sub

    Private Sub TxtPool_Width1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPool_Width1.Leave
        TxtPool_Width1.Text = FORMAT_NUM(TxtPool_Width1.Text, True, 1)
    End Sub

    ''' <summary>
    ''' Water temperature gets one decimal, as the pool air temperature below does. This matches the
    ''' precision the mixing form uses when it writes its mix temperature.
    ''' </summary>
    Private Sub TxtPoolWaterTdb1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoolWaterTdb1.Leave
        TxtPoolWaterTdb1.Text = FORMAT_NUM(TxtPoolWaterTdb1.Text, True, 1)
    End Sub

    'pool
    Private Sub TxtPoolTdb1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoolTdb1.Leave
        TxtPoolTdb1.Text = FORMAT_NUM(TxtPoolTdb1.Text, True, 1)
    End Sub

    Private Sub TxtPoolRH1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoolRH1.Leave
        ' RH gets one decimal here and TxtPoolAbs1 gets two. This is the same split the mixing
        ' form uses when it writes its RH boxes and its absolute humidity boxes.
        TxtPoolRH1.Text = FORMAT_NUM(TxtPoolRH1.Text, True, 1)
    End Sub

    Private Sub TxtPoolAbs1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoolAbs1.Leave
        ' The third argument is 2 here against 1 for TxtPoolRH1, so the two pool humidity boxes
        ' are always formatted to different precisions.
        TxtPoolAbs1.Text = FORMAT_NUM(TxtPoolAbs1.Text, True, 2)
    End Sub

    ''' <summary>
    ''' FORMAT_NUM never sees the raw text here, only the rounded number. A blank or non-numeric box
    ''' therefore becomes whatever FORMAT_NUM returns for "0". For example, "12.34" goes to 12.34,
    ''' rounds to 12.3 and is passed as "12.3".
    ''' </summary>
    Private Sub TxtVolRoom_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtVolRoom.Leave
        ' Val reads only a period as the decimal separator and stops at the first character it
        ' cannot parse, so "12.5 m" gives 12.5 and text with no leading number gives 0. Math.Round
        ' rounds halves to even by default, so 2.25 becomes 2.2, not 2.3. The rounded value is
        ' written with a period, as FORMAT_NUM and Val expect, whatever the current culture.
        TxtVolRoom.Text = FORMAT_NUM(Math.Round(Val(TxtVolRoom.Text), 1).ToString(Globalization.CultureInfo.InvariantCulture), True, 1)
    End Sub

    'Select all input on enter or click
    Private Sub TxtInTdb1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInTdb1.Enter
        ' An empty box has nothing to select, so the caret is left where it is. Enter alone is not
        ' enough when the box is reached by mouse, because the click then places the caret and
        ' drops the selection; the matching Click handler selects again.
        If String.IsNullOrEmpty(TxtInTdb1.Text) Then Exit Sub
        ' Start is set before length, and together they select from the first character to the
        ' end. The result is the same as calling SelectAll on the box.
        TxtInTdb1.SelectionStart = 0
        TxtInTdb1.SelectionLength = TxtInTdb1.Text.Length
    End Sub
    ''' <summary>
    ''' This body must stay identical to TxtInTdb1_Enter, or entering the box by keyboard and by
    ''' mouse would leave different selections.
    ''' </summary>
    Private Sub TxtInTdb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInTdb1.Click
        ' This runs on every click, not only the first, so clicking inside a filled box always
        ' selects all of it. The caret can then be moved only with the keyboard.
        If String.IsNullOrEmpty(TxtInTdb1.Text) Then Exit Sub
        TxtInTdb1.SelectionStart = 0
        TxtInTdb1.SelectionLength = TxtInTdb1.Text.Length
    End Sub

    ''' <summary>
    ''' Every further Enter handler repeats TxtInTdb1_Enter for its own box: the empty check first,
    ''' then the whole-text selection. Each body names its box three times, so all three must be
    ''' changed when a handler is copied for a new box.
    ''' </summary>
    Private Sub TxtInTdb2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInTdb2.Enter
        If String.IsNullOrEmpty(TxtInTdb2.Text) Then Exit Sub
        TxtInTdb2.SelectionStart = 0
        TxtInTdb2.SelectionLength = TxtInTdb2.Text.Length
    End Sub

    ''' <summary>
    ''' Every further Click handler likewise repeats TxtInTdb1_Click for its own box and must be
    ''' kept in step with the Enter handler of that box.
    ''' </summary>
    Private Sub TxtInTdb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInTdb2.Click
        If String.IsNullOrEmpty(TxtInTdb2.Text) Then Exit Sub
        TxtInTdb2.SelectionStart = 0
        TxtInTdb2.SelectionLength = TxtInTdb2.Text.Length
    End Sub

    ''' <summary>
    ''' The third input set gets the same select-all pair. Whether TxtInRH3 or TxtInAbs3 is writable
    ''' is decided only by the RH3/ABS3 handlers further down, not here.
    ''' </summary>
    Private Sub TxtInTdb3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInTdb3.Enter
        If String.IsNullOrEmpty(TxtInTdb3.Text) Then Exit Sub
        TxtInTdb3.SelectionStart = 0
        TxtInTdb3.SelectionLength = TxtInTdb3.Text.Length
    End Sub

    Private Sub TxtInTdb3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInTdb3.Click
        If String.IsNullOrEmpty(TxtInTdb3.Text) Then Exit Sub
        TxtInTdb3.SelectionStart = 0
        TxtInTdb3.SelectionLength = TxtInTdb3.Text.Length
    End Sub

    Private Sub TxtInRH1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInRH1.Enter
        If String.IsNullOrEmpty(TxtInRH1.Text) Then Exit Sub
        TxtInRH1.SelectionStart = 0
        TxtInRH1.SelectionLength = TxtInRH1.Text.Length
    End Sub

    Private Sub TxtInRH1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInRH1.Click
        If String.IsNullOrEmpty(TxtInRH1.Text) Then Exit Sub
        TxtInRH1.SelectionStart = 0
        TxtInRH1.SelectionLength = TxtInRH1.Text.Length
    End Sub

    Private Sub TxtInRH2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInRH2.Enter
        If String.IsNullOrEmpty(TxtInRH2.Text) Then Exit Sub
        TxtInRH2.SelectionStart = 0
        TxtInRH2.SelectionLength = TxtInRH2.Text.Length
    End Sub

    Private Sub TxtInRH2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInRH2.Click
        If String.IsNullOrEmpty(TxtInRH2.Text) Then Exit Sub
        TxtInRH2.SelectionStart = 0
        TxtInRH2.SelectionLength = TxtInRH2.Text.Length
    End Sub

    Private Sub TxtInRH3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInRH3.Enter
        If String.IsNullOrEmpty(TxtInRH3.Text) Then Exit Sub
        TxtInRH3.SelectionStart = 0
        TxtInRH3.SelectionLength = TxtInRH3.Text.Length
    End Sub

    Private Sub TxtInRH3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInRH3.Click
        If String.IsNullOrEmpty(TxtInRH3.Text) Then Exit Sub
        TxtInRH3.SelectionStart = 0
        TxtInRH3.SelectionLength = TxtInRH3.Text.Length
    End Sub

    Private Sub TxtInAbs1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInAbs1.Enter
        If String.IsNullOrEmpty(TxtInAbs1.Text) Then Exit Sub
        TxtInAbs1.SelectionStart = 0
        TxtInAbs1.SelectionLength = TxtInAbs1.Text.Length
    End Sub

    Private Sub TxtInAbs1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInAbs1.Click
        If String.IsNullOrEmpty(TxtInAbs1.Text) Then Exit Sub
        TxtInAbs1.SelectionStart = 0
        TxtInAbs1.SelectionLength = TxtInAbs1.Text.Length
    End Sub

    Private Sub TxtInAbs2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInAbs2.Enter
        If String.IsNullOrEmpty(TxtInAbs2.Text) Then Exit Sub
        TxtInAbs2.SelectionStart = 0
        TxtInAbs2.SelectionLength = TxtInAbs2.Text.Length
    End Sub

    Private Sub TxtInAbs2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInAbs2.Click
        If String.IsNullOrEmpty(TxtInAbs2.Text) Then Exit Sub
        TxtInAbs2.SelectionStart = 0
        TxtInAbs2.SelectionLength = TxtInAbs2.Text.Length
    End Sub

    Private Sub TxtInAbs3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInAbs3.Enter
        If String.IsNullOrEmpty(TxtInAbs3.Text) Then Exit Sub
        TxtInAbs3.SelectionStart = 0
        TxtInAbs3.SelectionLength = TxtInAbs3.Text.Length
    End Sub

    Private Sub TxtInAbs3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInAbs3.Click
        If String.IsNullOrEmpty(TxtInAbs3.Text) Then Exit Sub
        TxtInAbs3.SelectionStart = 0
        TxtInAbs3.SelectionLength = TxtInAbs3.Text.Length
    End Sub

    ''' <summary>
    ''' From here the select-all pairs cover the room, door, load, pool and volume boxes, most of
    ''' which also have Leave handlers above. After a Leave rewrite, the next Enter selects the
    ''' reformatted text.
    ''' </summary>
    Private Sub TxtLenghtRoom_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtLenghtRoom.Enter
        If String.IsNullOrEmpty(TxtLenghtRoom.Text) Then Exit Sub
        TxtLenghtRoom.SelectionStart = 0
        TxtLenghtRoom.SelectionLength = TxtLenghtRoom.Text.Length
    End Sub

    Private Sub TxtLenghtRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtLenghtRoom.Click
        If String.IsNullOrEmpty(TxtLenghtRoom.Text) Then Exit Sub
        TxtLenghtRoom.SelectionStart = 0
        TxtLenghtRoom.SelectionLength = TxtLenghtRoom.Text.Length
    End Sub

    Private Sub TxtWidthRoom_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWidthRoom.Enter
        If String.IsNullOrEmpty(TxtWidthRoom.Text) Then Exit Sub
        TxtWidthRoom.SelectionStart = 0
        TxtWidthRoom.SelectionLength = TxtWidthRoom.Text.Length
    End Sub

    Private Sub TxtWidthRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWidthRoom.Click
        If String.IsNullOrEmpty(TxtWidthRoom.Text) Then Exit Sub
        TxtWidthRoom.SelectionStart = 0
        TxtWidthRoom.SelectionLength = TxtWidthRoom.Text.Length
    End Sub

    Private Sub TxtHeightRoom_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHeightRoom.Enter
        If String.IsNullOrEmpty(TxtHeightRoom.Text) Then Exit Sub
        TxtHeightRoom.SelectionStart = 0
        TxtHeightRoom.SelectionLength = TxtHeightRoom.Text.Length
    End Sub

    Private Sub TxtHeightRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHeightRoom.Click
        If String.IsNullOrEmpty(TxtHeightRoom.Text) Then Exit Sub
        TxtHeightRoom.SelectionStart = 0
        TxtHeightRoom.SelectionLength = TxtHeightRoom.Text.Length
    End Sub

    Private Sub TxtWidthDoor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWidthDoor.Enter
        If String.IsNullOrEmpty(TxtWidthDoor.Text) Then Exit Sub
        TxtWidthDoor.SelectionStart = 0
        TxtWidthDoor.SelectionLength = TxtWidthDoor.Text.Length
    End Sub

    Private Sub TxtWidthDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWidthDoor.Click
        If String.IsNullOrEmpty(TxtWidthDoor.Text) Then Exit Sub
        TxtWidthDoor.SelectionStart = 0
        TxtWidthDoor.SelectionLength = TxtWidthDoor.Text.Length
    End Sub

    Private Sub TxtHeightDoor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHeightDoor.Enter
        If String.IsNullOrEmpty(TxtHeightDoor.Text) Then Exit Sub
        TxtHeightDoor.SelectionStart = 0
        TxtHeightDoor.SelectionLength = TxtHeightDoor.Text.Length
    End Sub

    Private Sub TxtHeightDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHeightDoor.Click
        If String.IsNullOrEmpty(TxtHeightDoor.Text) Then Exit Sub
        TxtHeightDoor.SelectionStart = 0
        TxtHeightDoor.SelectionLength = TxtHeightDoor.Text.Length
    End Sub

    ''' <summary>
    ''' Selecting the whole count on entry means the next keystroke replaces it, and
    ''' TxtMinHrDoor_Leave then reformats the new text with False and 0.
    ''' </summary>
    Private Sub TxtMinHrDoor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMinHrDoor.Enter
        If String.IsNullOrEmpty(TxtMinHrDoor.Text) Then Exit Sub
        TxtMinHrDoor.SelectionStart = 0
        TxtMinHrDoor.SelectionLength = TxtMinHrDoor.Text.Length
    End Sub

    Private Sub TxtMinHrDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMinHrDoor.Click
        If String.IsNullOrEmpty(TxtMinHrDoor.Text) Then Exit Sub
        TxtMinHrDoor.SelectionStart = 0
        TxtMinHrDoor.SelectionLength = TxtMinHrDoor.Text.Length
    End Sub

    Private Sub TxtTimesHrDoor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTimesHrDoor.Enter
        If String.IsNullOrEmpty(TxtTimesHrDoor.Text) Then Exit Sub
        TxtTimesHrDoor.SelectionStart = 0
        TxtTimesHrDoor.SelectionLength = TxtTimesHrDoor.Text.Length
    End Sub

    Private Sub TxtTimesHrDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTimesHrDoor.Click
        If String.IsNullOrEmpty(TxtTimesHrDoor.Text) Then Exit Sub
        TxtTimesHrDoor.SelectionStart = 0
        TxtTimesHrDoor.SelectionLength = TxtTimesHrDoor.Text.Length
    End Sub

    Private Sub TxtMechanicalVent_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMechanicalVent.Enter
        If String.IsNullOrEmpty(TxtMechanicalVent.Text) Then Exit Sub
        TxtMechanicalVent.SelectionStart = 0
        TxtMechanicalVent.SelectionLength = TxtMechanicalVent.Text.Length
    End Sub

    Private Sub TxtMechanicalVent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMechanicalVent.Click
        If String.IsNullOrEmpty(TxtMechanicalVent.Text) Then Exit Sub
        TxtMechanicalVent.SelectionStart = 0
        TxtMechanicalVent.SelectionLength = TxtMechanicalVent.Text.Length
    End Sub

    Private Sub TxtNumPeople_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNumPeople.Enter
        If String.IsNullOrEmpty(TxtNumPeople.Text) Then Exit Sub
        TxtNumPeople.SelectionStart = 0
        TxtNumPeople.SelectionLength = TxtNumPeople.Text.Length
    End Sub

    Private Sub TxtNumPeople_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNumPeople.Click
        If String.IsNullOrEmpty(TxtNumPeople.Text) Then Exit Sub
        TxtNumPeople.SelectionStart = 0
        TxtNumPeople.SelectionLength = TxtNumPeople.Text.Length
    End Sub

    Private Sub TxtTotalLoadOther_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTotalLoadOther.Enter
        If String.IsNullOrEmpty(TxtTotalLoadOther.Text) Then Exit Sub
        TxtTotalLoadOther.SelectionStart = 0
        TxtTotalLoadOther.SelectionLength = TxtTotalLoadOther.Text.Length
    End Sub

    Private Sub TxtTotalLoadOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTotalLoadOther.Click
        If String.IsNullOrEmpty(TxtTotalLoadOther.Text) Then Exit Sub
        TxtTotalLoadOther.SelectionStart = 0
        TxtTotalLoadOther.SelectionLength = TxtTotalLoadOther.Text.Length
    End Sub

    ''' <summary>
    ''' TxtOpenHoles is selected whole in the same way; its Leave handler is the two-decimal one.
    ''' </summary>
    Private Sub TxtOpenHoles_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOpenHoles.Enter
        If String.IsNullOrEmpty(TxtOpenHoles.Text) Then Exit Sub
        TxtOpenHoles.SelectionStart = 0
        TxtOpenHoles.SelectionLength = TxtOpenHoles.Text.Length
    End Sub

    Private Sub TxtOpenHoles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOpenHoles.Click
        If String.IsNullOrEmpty(TxtOpenHoles.Text) Then Exit Sub
        TxtOpenHoles.SelectionStart = 0
        TxtOpenHoles.SelectionLength = TxtOpenHoles.Text.Length
    End Sub

    Private Sub TxtPool_Length1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPool_Length1.Enter
        If String.IsNullOrEmpty(TxtPool_Length1.Text) Then Exit Sub
        TxtPool_Length1.SelectionStart = 0
        TxtPool_Length1.SelectionLength = TxtPool_Length1.Text.Length
    End Sub

    Private Sub TxtPool_Length1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPool_Length1.Click
        If String.IsNullOrEmpty(TxtPool_Length1.Text) Then Exit Sub
        TxtPool_Length1.SelectionStart = 0
        TxtPool_Length1.SelectionLength = TxtPool_Length1.Text.Length
    End Sub

    Private Sub TxtPool_Width1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPool_Width1.Enter
        If String.IsNullOrEmpty(TxtPool_Width1.Text) Then Exit Sub
        TxtPool_Width1.SelectionStart = 0
        TxtPool_Width1.SelectionLength = TxtPool_Width1.Text.Length
    End Sub

    Private Sub TxtPool_Width1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPool_Width1.Click
        If String.IsNullOrEmpty(TxtPool_Width1.Text) Then Exit Sub
        TxtPool_Width1.SelectionStart = 0
        TxtPool_Width1.SelectionLength = TxtPool_Width1.Text.Length
    End Sub

    Private Sub TxtPoolWaterTdb1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoolWaterTdb1.Enter
        If String.IsNullOrEmpty(TxtPoolWaterTdb1.Text) Then Exit Sub
        TxtPoolWaterTdb1.SelectionStart = 0
        TxtPoolWaterTdb1.SelectionLength = TxtPoolWaterTdb1.Text.Length
    End Sub

    Private Sub TxtPoolWaterTdb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoolWaterTdb1.Click
        If String.IsNullOrEmpty(TxtPoolWaterTdb1.Text) Then Exit Sub
        TxtPoolWaterTdb1.SelectionStart = 0
        TxtPoolWaterTdb1.SelectionLength = TxtPoolWaterTdb1.Text.Length
    End Sub

    Private Sub TxtPoolTdb1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoolTdb1.Enter
        If String.IsNullOrEmpty(TxtPoolTdb1.Text) Then Exit Sub
        TxtPoolTdb1.SelectionStart = 0
        TxtPoolTdb1.SelectionLength = TxtPoolTdb1.Text.Length
    End Sub

    Private Sub TxtPoolTdb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoolTdb1.Click
        If String.IsNullOrEmpty(TxtPoolTdb1.Text) Then Exit Sub
        TxtPoolTdb1.SelectionStart = 0
        TxtPoolTdb1.SelectionLength = TxtPoolTdb1.Text.Length
    End Sub

    Private Sub TxtPoolRH1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoolRH1.Enter
        If String.IsNullOrEmpty(TxtPoolRH1.Text) Then Exit Sub
        TxtPoolRH1.SelectionStart = 0
        TxtPoolRH1.SelectionLength = TxtPoolRH1.Text.Length
    End Sub

    Private Sub TxtPoolRH1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoolRH1.Click
        If String.IsNullOrEmpty(TxtPoolRH1.Text) Then Exit Sub
        TxtPoolRH1.SelectionStart = 0
        TxtPoolRH1.SelectionLength = TxtPoolRH1.Text.Length
    End Sub

    Private Sub TxtPoolAbs1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoolAbs1.Enter
        If String.IsNullOrEmpty(TxtPoolAbs1.Text) Then Exit Sub
        TxtPoolAbs1.SelectionStart = 0
        TxtPoolAbs1.SelectionLength = TxtPoolAbs1.Text.Length
    End Sub

    Private Sub TxtPoolAbs1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoolAbs1.Click
        If String.IsNullOrEmpty(TxtPoolAbs1.Text) Then Exit Sub
        TxtPoolAbs1.SelectionStart = 0
        TxtPoolAbs1.SelectionLength = TxtPoolAbs1.Text.Length
    End Sub

    ''' <summary>
    ''' With the whole volume selected, a typed value replaces the old one instead of being added to
    ''' it. TxtVolRoom_Leave then parses it with Val and rounds it.
    ''' </summary>
    Private Sub TxtVolRoom_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtVolRoom.Enter
        If String.IsNullOrEmpty(TxtVolRoom.Text) Then Exit Sub
        TxtVolRoom.SelectionStart = 0
        TxtVolRoom.SelectionLength = TxtVolRoom.Text.Length
    End Sub

    Private Sub TxtVolRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtVolRoom.Click
        If String.IsNullOrEmpty(TxtVolRoom.Text) Then Exit Sub
        TxtVolRoom.SelectionStart = 0
        TxtVolRoom.SelectionLength = TxtVolRoom.Text.Length
    End Sub

    'check for checked radioButton
    Private Sub RadioButtonCV_RH1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCV_RH1.CheckedChanged
        ' CheckedChanged fires only when Checked actually changes, so at load these handlers do
        ' not run for a button that starts checked. The ReadOnly flags set at design time must
        ' already match the default choice.
        If RadioButtonCV_RH1.Checked Then

            ' ReadOnly, unlike Enabled, keeps the locked box focusable. Its Enter and Click
            ' handlers still select its text; only typing is blocked.
            TxtInRH1.ReadOnly = False
            ' Locking the humidity entry that is not chosen leaves set 1 with exactly one editable
            ' humidity box. FormUtility keeps the same pairing for its own set 1.
            TxtInAbs1.ReadOnly = True
        Else
            ' The Else branch runs when this button is cleared. It sets the opposite locking
            ' itself instead of relying on the partner's handler.
            TxtInRH1.ReadOnly = True
            TxtInAbs1.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Each RH/ABS pair sets the same two boxes from opposite sides, and one switch can run both
    ''' handlers as one button checks and the other clears. Whichever runs last decides the state,
    ''' so the two handlers must stay exact mirror images.
    ''' </summary>
    Private Sub RadioButtonCV_ABS1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCV_ABS1.CheckedChanged
        ' This handler is the reverse of RH1: absolute humidity becomes writable and RH is locked.
        ' Trace a switch from RH to ABS: RH1's Else locks RH and opens Abs, and this If does the
        ' same, so either firing order ends in one state.
        If RadioButtonCV_ABS1.Checked Then
            TxtInRH1.ReadOnly = True
            TxtInAbs1.ReadOnly = False
        Else
            TxtInRH1.ReadOnly = False
            TxtInAbs1.ReadOnly = True

        End If
    End Sub

    'cv Input2'
    Private Sub RadioButtonCV_RH2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCV_RH2.CheckedChanged
        ' Set 2 repeats set 1's locking with its own boxes. These handlers change only TxtInRH2
        ' and TxtInAbs2, never the boxes of another set.
        If RadioButtonCV_RH2.Checked Then
            TxtInRH2.ReadOnly = False
            TxtInAbs2.ReadOnly = True
        Else
            TxtInRH2.ReadOnly = True
            TxtInAbs2.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' ABS2 mirrors RH2 line for line, with True and False swapped. Any edit to one must be made to
    ''' the other.
    ''' </summary>
    Private Sub RadioButtonCV_ABS2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCV_ABS2.CheckedChanged
        If RadioButtonCV_ABS2.Checked Then
            TxtInRH2.ReadOnly = True
            TxtInAbs2.ReadOnly = False
        Else
            TxtInRH2.ReadOnly = False
            TxtInAbs2.ReadOnly = True
        End If
    End Sub

    'cv Input3
    Private Sub RadioButtonCV_RH3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCV_RH3.CheckedChanged
        ' Set 3 has the same two boxes per choice and the same mirrored pair of handlers as sets 1
        ' and 2.
        If RadioButtonCV_RH3.Checked Then
            TxtInRH3.ReadOnly = False
            TxtInAbs3.ReadOnly = True
        Else
            TxtInRH3.ReadOnly = True
            TxtInAbs3.ReadOnly = False

        End If
    End Sub

    Private Sub RadioButtonCV_ABS3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCV_ABS3.CheckedChanged
        If RadioButtonCV_ABS3.Checked Then
            TxtInRH3.ReadOnly = True
            TxtInAbs3.ReadOnly = False

        Else
            TxtInRH3.ReadOnly = False
            TxtInAbs3.ReadOnly = True

        End If
    End Sub

    ''' <summary>
    ''' This is the same RH/ABS locking as the first input set, applied to the pool boxes. Both pool
    ''' boxes have Leave handlers, so the locked one is still reformatted when focus passes through
    ''' it.
    ''' </summary>
    Private Sub RadioButtonPool_RH1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPool_RH1.CheckedChanged
        If RadioButtonPool_RH1.Checked Then

            TxtPoolRH1.ReadOnly = False
            TxtPoolAbs1.ReadOnly = True

        Else
            TxtPoolRH1.ReadOnly = True
            TxtPoolAbs1.ReadOnly = False

        End If
    End Sub

    ''' <summary>
    ''' After any switch between the two pool buttons, exactly one of TxtPoolRH1 and TxtPoolAbs1 is
    ''' writable, because this body is the exact mirror of RadioButtonPool_RH1's.
    ''' </summary>
    Private Sub RadioButtonPool_ABS1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPool_ABS1.CheckedChanged
        If RadioButtonPool_ABS1.Checked Then

            TxtPoolRH1.ReadOnly = True
            TxtPoolAbs1.ReadOnly = False

        Else
            TxtPoolRH1.ReadOnly = False
            TxtPoolAbs1.ReadOnly = True
        End If

    End Sub

    ''' <summary>
    ''' Only this button of the room choice has a handler, and the Else branch runs whenever it
    ''' loses its check. That branch is what unlocks TxtVolRoom and locks the three dimensions.
    ''' </summary>
    Private Sub RadioButtonRoomDimVol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonRoomDimVol.CheckedChanged
        ' When checked, the room is given by its three dimensions: length, width and height become
        ' writable and the volume is locked.
        If RadioButtonRoomDimVol.Checked Then

            ' Only the ReadOnly flags change and no Text is touched. Switching back and forth
            ' therefore still shows the dimensions and volume last typed.
            TxtLenghtRoom.ReadOnly = False
            TxtWidthRoom.ReadOnly = False
            TxtHeightRoom.ReadOnly = False
            ' A read-only TxtVolRoom can still take focus, so its Leave handler still rewrites its
            ' text when the user tabs through it.
            TxtVolRoom.ReadOnly = True

        Else
            ' Here the volume is entered directly. The three dimensions stay on screen but can no
            ' longer be typed into.
            TxtLenghtRoom.ReadOnly = True
            TxtWidthRoom.ReadOnly = True
            TxtHeightRoom.ReadOnly = True
            ' Each branch sets all four flags, so volume and dimensions are never editable
            ' together and no earlier state carries over.
            TxtVolRoom.ReadOnly = False

        End If
    End Sub

End Class
