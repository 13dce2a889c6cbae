' Wires the main form's buttons to open two utility windows and closes both when the main form
' closes, declares a Result structure of double fields, and supplies a font resolver for PDFsharp.
' The resolver turns the bold and italic flags into a Liberation Sans file path and uses that path
' as the face name, so GetFont can read the same file back.
Imports PdfSharp.Fonts

Partial Public Class FormMain
  Inherits System.Windows.Forms.Form

  'Utility Forms
#Region "Utility Form"
  Private Sub ButtonUtility_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUtility.Click
    FormUtility.Show()
  End Sub


#Region "Utility Form2"
  Private Sub ButtonUtility2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUtility2.Click
    FormUtility2.Show()
  End Sub

#End Region

#End Region

#Region "FormClosing"
  ''' <summary>
  ''' Closes the utility windows the buttons may have shown, so they go away together with the main
  ''' form.
  ''' </summary>
  Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    FormUtility2.Close()
    FormUtility.Close()

  End Sub

#End Region

#Region "Structure"
  Structure Result
    Dim RPH As Double
    Dim dP0 As Double
    Dim dP1 As Double
    Dim dP2 As Double
    Dim ToutP As Double
    Dim Tout2 As Double
    Dim Tout3 As Double
    Dim YoutP As Double
    Dim Yout2 As Double
    Dim Yout3 As Double
    Dim BTUlbP As Double
    Dim BTUlb2 As Double
    Dim BTUlb3 As Double
    Dim TBal As Double
    Dim Ybal As Double

    Dim DPT0 As Double
    Dim DPT1 As Double
    Dim DPT2 As Double
    Dim Y2 As Double

  End Structure

#End Region

End Class

''' <summary>
''' PDFsharp reads font files through this resolver. Where Liberation Sans, which has Arial's metrics,
''' is installed, it serves every family the datasheet asks for ("Arial"); elsewhere it answers
''' Nothing and PDFsharp finds the font itself.
''' </summary>
Public Class PdfFontResolver
    Implements IFontResolver

    Private Const FontFolder As String = "/usr/share/fonts/truetype/liberation/"

    Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
        ' Bold and italic together give "BoldItalic"; with neither flag set, the empty style
        ' becomes "Regular" on the next line.
        Dim style As String = If(isBold, "Bold", "") & If(isItalic, "Italic", "")
        Dim fontFile As String = FontFolder & "LiberationSans-" & If(style = "", "Regular", style) & ".ttf"
        If Not System.IO.File.Exists(fontFile) Then Return Nothing
        Return New FontResolverInfo(fontFile)
    End Function

    ''' <summary>
    ''' faceName is the full file path that ResolveTypeface put into FontResolverInfo.
    ''' </summary>
    Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
        Return System.IO.File.ReadAllBytes(faceName)
    End Function

End Class
