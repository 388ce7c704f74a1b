' Stand-in for Microsoft.WindowsMobile.Forms and Microsoft.WindowsMobile.Status, the handheld's
' camera: a device that this machine has not. ShowDialog takes no picture; it answers OK, and
' FileName is DefaultFileName in the folder that the program runs from, where the picture that the
' handheld would take is put beforehand. CameraPresent is True.
Imports System.Windows.Forms

Namespace Microsoft.WindowsMobile.Forms

    Public Enum CameraCaptureMode
        Still
    End Enum

    Public Class CameraCaptureDialog
        Public Property Resolution As Global.System.Drawing.Size
        Public Property Mode As CameraCaptureMode
        Public Property DefaultFileName As String
        Public Property FileName As String

        Public Function ShowDialog() As DialogResult
            FileName = Global.System.IO.Path.Combine(Global.System.IO.Directory.GetCurrentDirectory(), DefaultFileName)
            Return DialogResult.OK
        End Function
    End Class

End Namespace

Namespace Microsoft.WindowsMobile.Status

    Public Class SystemState
        Public Shared ReadOnly Property CameraPresent As Boolean = True
    End Class

End Namespace
