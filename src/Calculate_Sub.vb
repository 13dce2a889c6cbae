''' <summary>
''' Independent helpers for numeric values and text: a humidity adjusted by a percentage from a
''' table of bands, a keystroke filter, a decimal-string cutter and a Decimal rounder. They share no
''' state, and the text helpers use '.' as the only decimal separator.
''' </summary>
Module Calculate_Sub
    ''' <summary>
    ''' Interpolates a percentage inside Umid's band, from 30 % at 0 down to 1 % at 20 and above,
    ''' and adds it. For Umid 7.5, the 5 to 10 band gives 4 + (3 - 4) × 0.5 = 3.5 %, so the result
    ''' is 7.7625. Negative Umid extrapolates the first band above 30 %.
    ''' </summary>
    Public Function CalcPercentageOutP(Umid As Decimal)
        ' Calculate Percentage Output of Probe
        ' Global Accuracy on Full Range (kt)
        Dim RangeStepGA As Decimal
        Dim StartStepGA As Decimal
        Dim EndStepGA As Decimal
        Dim OffsetStepGA As Decimal
        Dim ErrObtPerc As Decimal
        Dim MinErrGlobFullS As Decimal
        Dim MaxErrGlobFullS As Decimal
        If Umid < 0.5 Then
            StartStepGA = 0
            EndStepGA = 0.5D
            MinErrGlobFullS = 30
            MaxErrGlobFullS = 24
        ElseIf Umid < 1 Then
            StartStepGA = 0.5D
            EndStepGA = 1
            MinErrGlobFullS = 24
            MaxErrGlobFullS = 18
        ElseIf Umid < 2 Then
            StartStepGA = 1
            EndStepGA = 2
            MinErrGlobFullS = 18
            MaxErrGlobFullS = 12
        ElseIf Umid < 3 Then
            StartStepGA = 2
            EndStepGA = 3
            MinErrGlobFullS = 12
            MaxErrGlobFullS = 8
        ElseIf Umid < 4 Then
            StartStepGA = 3
            EndStepGA = 4
            MinErrGlobFullS = 8
            MaxErrGlobFullS = 6
        ElseIf Umid < 5 Then
            StartStepGA = 4
            EndStepGA = 5
            MinErrGlobFullS = 6
            MaxErrGlobFullS = 4
        ElseIf Umid < 10 Then
            StartStepGA = 5
            EndStepGA = 10
            MinErrGlobFullS = 4
            MaxErrGlobFullS = 3
        ElseIf Umid < 15 Then
            StartStepGA = 10
            EndStepGA = 15
            MinErrGlobFullS = 3
            MaxErrGlobFullS = 2
        ElseIf Umid < 20 Then
            StartStepGA = 15
            EndStepGA = 20
            MinErrGlobFullS = 2
            MaxErrGlobFullS = 1
        ElseIf Umid >= 20 Then
            StartStepGA = 20
            EndStepGA = 40
            MinErrGlobFullS = 1
            MaxErrGlobFullS = 1
        End If

        RangeStepGA = EndStepGA - StartStepGA
        OffsetStepGA = Umid - StartStepGA
        ErrObtPerc = OffsetStepGA / RangeStepGA

        Dim ErrObtained As Decimal = MaxErrGlobFullS - MinErrGlobFullS
        Dim ErrAbs As Decimal = ErrObtained * ErrObtPerc
        Dim ErrAbsMeas As Decimal = MinErrGlobFullS + ErrAbs
        ' Dividing by 100 / ErrAbsMeas takes ErrAbsMeas percent, which never falls below 1.
        Dim ErrPercInvpMisMeas As Decimal = 100 / ErrAbsMeas
        Dim ErrPercUMPO As Decimal = Umid / ErrPercInvpMisMeas

        Return Umid + ErrPercUMPO
    End Function
    ''' <summary>
    ''' Returns KeyAscii to accept the key or 0 to reject it; a minus needs Segno and no '-' already
    ''' in Value.
    ''' </summary>
    Public Function NUMBERS_ONLY(ByVal Value As String, ByVal KeyAscii As Integer, ByVal BkSpace As Boolean, ByVal Virgola As Boolean, ByVal Segno As Boolean) As Integer
        If IsNumeric(Chr(KeyAscii)) Then
            Return KeyAscii
        End If

        If BkSpace And KeyAscii = 8 Then
            Return KeyAscii
        End If

        If Segno And KeyAscii = 45 Then
            If Value = "" Then
                Return KeyAscii
            End If

            If InStr(Value, "-") = 0 Then
                Return KeyAscii
            End If
            If Len(Value) > 0 Then
                Return 0
            End If
        End If

        ' A comma becomes 46, refused on an empty field, a lone '-', or when Value already has a
        ' '.'.
        If Virgola And (KeyAscii = 44 Or KeyAscii = 46) Then
            KeyAscii = 46
            If Value = "" Or Value = "-" Then
                Return 0
            End If

            If InStr(Value, ".") = 0 Then
                Return KeyAscii
            End If
        End If

        Return 0
    End Function
    ''' <summary>
    ''' Cuts rather than rounds, so "12.3456" with 2 gives "12.34"; "-0.004" gives "0.00" and "5."
    ''' gives "5.0".
    ''' </summary>
    Public Function FORMAT_NUM(ByVal Value As String, ByVal virgola As Boolean, ByVal decimali As Integer) As String
        Dim INTERO As String = ""
        Dim DECIMALE As String = ""
        Dim PUNTO As Integer

        PUNTO = InStr(Value, ".")

        If PUNTO <> 0 Then
            Dim STR() As String = Split(Value, ".")
            INTERO = STR(0)

            If INTERO = "-0" And Val(Left(STR(1), decimali)) = 0 Then INTERO = "0"

            If STR(1) = "" Then
                DECIMALE = "0"
            Else
                DECIMALE = Left(STR(1), decimali)
            End If
        ElseIf PUNTO = 0 Then
            INTERO = Value

            If INTERO = "-" Or INTERO = "-0" Or INTERO = "" Then INTERO = "0"

            DECIMALE = "0"
        End If

        If Value = "" And Not virgola Then
            Return "0"
        End If

        If Not virgola Then
            Return INTERO
        Else
            Return (INTERO & "." & DECIMALE)
        End If
    End Function

    Public Function RoundTo(ByVal num As Decimal, ByVal dec As Integer) As Decimal

        Dim Result = num
        Dim count = 0
        Dim m As Decimal = (num * 10 ^ dec)

        ' Values with at most dec decimals, like 1.2 for dec 2 (m = 120), return unchanged; zero
        ' still goes through the loops.
        If m = 0 Then
        ElseIf m = Math.Round(m) Then
            Return num
        End If

        ' Stops at the first trailing zero, so count ends one above the number of decimal places.
        Do
            Result = (Result * 10)
            count += 1
        Loop While (Result Mod 10) <> 0

        ' Each pass moves the point one place left, then Math.Round's half-to-even rounds once.
        ' For example, 123450 → 12345 → 1234.5 → 123.45 → 123 gives 1.23 for dec 2.
        While count > dec
            Result = Result / 10
            count -= 1
        End While
        Result = Math.Round(Result)

        Return (Result) / (10 ^ dec)
    End Function
End Module
