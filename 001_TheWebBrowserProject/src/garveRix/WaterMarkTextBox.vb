' A RichTextBox that shows placeholder text while it is empty. Control creation, text changes and
' focus loss all run WaterMark_Toggel, which turns on user painting and a flag when Text is empty
' and turns both off otherwise. OnPaint then draws either the placeholder or the current text in
' WaterMarkColor at (1,1). The font in use when the watermark turns on is saved in oldFont and
' reapplied as a copy when it turns off.
Option Compare Text

#Region " Imports "

Imports System.Drawing
Imports System.Windows.Forms

#End Region

Namespace garveRix
Friend Class WaterMarkTextBox : Inherits RichTextBox

#Region " Private Members "

    Private oldFont As Font = Nothing
    Private waterMarkTextEnabled As Boolean = False

#End Region

#Region " Properties "

    Private _waterMarkColor As Color = Color.Gray
    Public Property WaterMarkColor() As Color
        Get
            Return Me._waterMarkColor
        End Get
        Set(ByVal value As Color)
            Me._waterMarkColor = value

            Me.Invalidate()
        End Set
    End Property
    Private _waterMarkText As String = "Water Mark"
    Public Property WaterMarkText() As String
        Get
            Return Me._waterMarkText
        End Get
        Set(ByVal value As String)
            Me._waterMarkText = value

            Me.Invalidate()
        End Set
    End Property
    Private _waterMarkLocked As Boolean = False
    Public Property WaterMarkLocked() As Boolean
        Get
            Return Me._waterMarkLocked
        End Get
        Set(ByVal value As Boolean)
            Me._waterMarkLocked = value
        End Set
    End Property

#End Region

#Region " Costructors "

    ''' <summary>
    ''' Handlers are attached once here and are never detached, because JoinEvents(False) does
    ''' nothing.
    ''' </summary>
    Sub New()
        Me.JoinEvents(True)
    End Sub

#End Region

#Region " Overrides "

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Sets the starting state from Text before any event has fired; the toggle ignores its
        ' Nothing arguments.
        Me.WaterMark_Toggel(Nothing, Nothing)
    End Sub

    Protected Overrides Sub OnPaint(ByVal args As PaintEventArgs)
        Dim waterBrush As SolidBrush

        Dim font As New Font(Me.Font.FontFamily, Me.Font.Size, Me.Font.Style, Me.Font.Unit)
        waterBrush = New SolidBrush(Me.WaterMarkColor)

        ' With the flag off this draws Text in the watermark colour, not the placeholder.
        args.Graphics.DrawString(If(Me.waterMarkTextEnabled, Me.WaterMarkText, Me.Text), font, waterBrush, New PointF(1, 1))
        font.Dispose()
        waterBrush.Dispose()

        MyBase.OnPaint(args)
    End Sub

#End Region

#Region " Methods "

    Private Sub JoinEvents(ByVal join As Boolean)
        If join Then
            AddHandler Me.TextChanged, AddressOf WaterMark_Toggel
            AddHandler Me.LostFocus, AddressOf WaterMark_Toggel
            AddHandler Me.FontChanged, AddressOf WaterMark_FontChanged
        End If
    End Sub
    Public Sub WaterMark_Toggel(ByVal sender As Object, ByVal args As EventArgs)
        ' An empty Text ("") enables the watermark, while "a" disables it.
        If Me.Text.Length > 0 Then
            DisbaleWaterMark()
        Else
            EnableWaterMark()
        End If
    End Sub
    Public Sub EnableWaterMark()
        ' Locking only blocks enabling, so DisbaleWaterMark still clears an active watermark.
        If WaterMarkLocked = True Then Exit Sub

        Me.oldFont = New Font(Me.Font.FontFamily, Me.Font.Size, Me.Font.Style, Me.Font.Unit)

        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.waterMarkTextEnabled = True
        ' Refresh repaints at once, so the placeholder shows immediately.
        Me.Refresh()
    End Sub
    Public Sub DisbaleWaterMark()
        Me.waterMarkTextEnabled = False
        Me.SetStyle(ControlStyles.UserPaint, False)

        ' Setting Font raises FontChanged, but the flag is already False, so WaterMark_FontChanged
        ' leaves oldFont unchanged.
        If Me.oldFont IsNot Nothing Then Me.Font = New Font(Me.oldFont.FontFamily, Me.oldFont.Size, Me.oldFont.Style, Me.oldFont.Unit)
    End Sub

    Private Sub WaterMark_FontChanged(ByVal sender As Object, ByVal args As EventArgs)
        ' The saved font is updated only while the placeholder is shown.
        If (Me.waterMarkTextEnabled) Then
            Me.oldFont = New Font(Me.Font.FontFamily, Me.Font.Size, Me.Font.Style, Me.Font.Unit)
            Me.Refresh()
        End If
    End Sub

#End Region

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Message &H7B is dropped here and never reaches the base RichTextBox.
        If m.Msg = &H7B Then
            Exit Sub
        End If
        MyBase.WndProc(m)
    End Sub

End Class
End Namespace
