' Stand-in for AxImageKit9Lib.AxImageKit, the Windows Forms wrapper of the imaging ActiveX control.
' The control itself is a Windows COM DLL that can't be had here; this stand-in holds only the
' members the programs' forms call and does their file work for real: TIFF pages with
' BitMiracle.LibTiff.NET, other raster files with System.Drawing.
Imports System.ComponentModel

Public Class AxImageKit
    Inherits Control
    Implements ISupportInitialize

    ' Every image held in memory, by handle, shared by all the controls of the process.
    Friend Shared ReadOnly Images As New Dictionary(Of Long, Bitmap)
    Private Shared lastHandle As Long

    Private heldHandle As Long
    Private shownImage As Bitmap
    Private shownArea As Rectangle
    Private ReadOnly fileObject As AxFile

    Public Sub New()
        fileObject = New AxFile(Me)
    End Sub

    Public Property OcxState As AxHost.State
    Public Property LayerNo As Integer
    Public Property ImageKind As ImageKindConstants = ImageKindConstants.ikErrorImage
    Public Property StretchMode As StretchModeConstants

    Public ReadOnly Property File As AxFile
        Get
            Return fileObject
        End Get
    End Property

    ' The control's own image; setting 0 drops it from memory.
    Public Property ImageHandle As Long
        Get
            Return heldHandle
        End Get
        Set(value As Long)
            If value = 0 Then Images.Remove(heldHandle)
            heldHandle = value
        End Set
    End Property

    ' A load replaces the control's image with a new one under a new handle.
    Friend Sub Hold(bmp As Bitmap)
        Images.Remove(heldHandle)
        heldHandle = 0
        If bmp Is Nothing Then Exit Sub
        lastHandle += 1
        heldHandle = lastHandle
        Images(heldHandle) = bmp
    End Sub

    ' Paints the image scaled to fit the control as it is now, keeping its aspect.
    Public Function Display(Optional DispMode As DispModeConstants = DispModeConstants.ikScale) As Boolean
        shownImage = Nothing
        Images.TryGetValue(heldHandle, shownImage)
        If shownImage IsNot Nothing Then
            Dim scale = Math.Min(ClientSize.Width / shownImage.Width, ClientSize.Height / shownImage.Height)
            Dim w = CInt(shownImage.Width * scale), h = CInt(shownImage.Height * scale)
            shownArea = New Rectangle((ClientSize.Width - w) \ 2, (ClientSize.Height - h) \ 2, w, h)
        End If
        Invalidate()
        Return shownImage IsNot Nothing
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        If shownImage IsNot Nothing Then e.Graphics.DrawImage(shownImage, shownArea)
        MyBase.OnPaint(e)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class
