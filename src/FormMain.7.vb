Imports System.Data.Odbc

Imports PdfSharp
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts

Partial Public Class FormMain
  Inherits System.Windows.Forms.Form

  'Utility Forms
#Region "Utility Form (ProjectPartSize, MotorSoftStarter, MS, DiffusionTube)"
  Private Sub ButtonUtility_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUtility.Click
    ' This opens the shared default instance, so clicking again reuses the same window.
    FormUtility.Show()
  End Sub


  'Form1 utility Form2(staticlines,stack) 추가
#Region "Utility Form2 (StaticLines, StackConnector)"
  Private Sub ButtonUtility2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUtility2.Click
    FormUtility2.Show()
  End Sub

#End Region

#End Region

#Region "FormClosing"
  ''' <summary>
  ''' Helpers are shown modeless, so nothing else closes them with this window.
  ''' </summary>
  Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    FormUtility2.Close()
    FormUtility.Close()

  End Sub

#End Region

#Region "Structure"
  ''' <summary>
  ''' As a Structure, assigning a Result copies every field, so changing a copy never changes the
  ''' original.
  ''' </summary>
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
