' Shows a notification window that can be dragged by its header label and that fades in, waits,
' then fades out. Its screen position is read from NativeMethods.FormX and FormY on load and
' written back on closing. Timers run in a chain: fade-in raises opacity until it is full, then
' starts the close timer, which starts the fade-out.
Option Explicit On
Option Strict On
Option Infer Off

Imports System.Windows.Forms

Public Class FrmNotify
    Private MouseOffset As Point, MouseIsDown As Boolean

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler LblHdr.MouseDown, AddressOf DragStart
    End Sub

    Private Sub FrmNotify_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' A value of -1 in either coordinate means no position is stored, so the form is placed in
        ' the bottom-right corner of the working area.
        If NativeMethods.FormX = -1 OrElse NativeMethods.FormY = -1 Then ' Set to default location
            Me.Location = New Point(My.Computer.Screen.WorkingArea.Right - Me.Size.Width, My.Computer.Screen.WorkingArea.Bottom - Me.Size.Height)
        Else
            Me.Location = New Point(NativeMethods.FormX, NativeMethods.FormY)
        End If
    End Sub

    Private Sub FrmNotify_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Save location
        NativeMethods.FormX = Me.Location.X
        NativeMethods.FormY = Me.Location.Y
    End Sub

    ' Form Events
    Private Sub Drag_Form(ByVal sender As Object, ByVal e As MouseEventArgs) Handles LblHdr.MouseMove
        If MouseIsDown = True Then
            ' Subtracting the grab point recorded in DragStart from the current cursor point
            ' shifts the form by however far the cursor has moved.
            Dim NewPoint As Point = Me.PointToScreen(New Point(e.X, e.Y))
            NewPoint.Offset(-MouseOffset.X, -MouseOffset.Y)
            Me.Location = NewPoint
        End If
    End Sub

    Private Sub DragStart(ByVal sender As Object, ByVal e As MouseEventArgs)
        MouseIsDown = True
        MouseOffset = New Point(e.X, e.Y)
    End Sub

    Private Sub DragStop(ByVal sender As Object, ByVal e As MouseEventArgs) Handles LblHdr.MouseUp
        MouseIsDown = False
    End Sub

    Private Sub CloseNotify(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.TmrClose.Enabled = False
        Me.TmrFadeIn.Enabled = False
        Me.TmrFadeOut.Enabled = False
        ' This hides the form without closing it, so FormClosing does not run and the position is
        ' not saved here.
        Me.Opacity = 0
    End Sub

    Private Sub FadeIn_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrFadeIn.Tick
        If Me.Opacity < 1.0 Then
            ' Starting from 0, five ticks of 0.2 bring the opacity to 1.0, and the next tick hands
            ' over to the close timer.
            Me.Opacity += 0.2
        Else
            Me.TmrFadeIn.Enabled = False
            Me.TmrClose.Enabled = True
        End If
    End Sub

    Private Sub Close_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrClose.Tick
        ' Disabling itself makes this timer fire only once per showing.
        Me.TmrFadeOut.Enabled = True
        Me.TmrClose.Enabled = False
    End Sub

    Private Sub FadeOut_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrFadeOut.Tick
        If Me.Opacity > 0.0 Then
            Me.Opacity -= 0.2
        Else
            ' At zero opacity the form stays open but cannot be seen.
            Me.TmrFadeOut.Enabled = False
        End If
    End Sub
End Class
