' Reads the device's hardware identifier through a kernel I/O control call and turns it into hex
' text, and separately reports the folder of the running assembly. ObtenerIDDispositivo sends the
' control code built from the shared constants, then follows offsets stored in the returned buffer
' to find the identifier bytes.
Imports Microsoft.VisualBasic
Imports System
Imports System.Linq
Imports System.Text

Namespace Device_ID
Public Class ID
    Private Declare Function KernelIoControl Lib "coredll.dll" (ByVal IoControlCode As Integer, ByVal InputBuffer As IntPtr, ByVal InputBufferSize As Integer, ByVal OutputBuffer As Byte(), ByVal OutputBufferSize As Integer, ByRef BytesReturned As Integer) As Boolean
    Private Shared FILE_DEVICE_HAL As Integer = &H101
    Private Shared FILE_ANY_ACCESS As Integer = &H0
    Private Shared METHOD_BUFFERED As Integer = &H0
    ''' <summary>
    ''' Packs the fields into one control code, with the device type at bit 16 and access at bit 14;
    ''' &amp;H101 &lt;&lt; 16 is &amp;H1010000, and ORing &amp;H54 gives &amp;H1010054.
    ''' </summary>
    Private Shared IOCTL_HAL_GET_DEVICEID As Integer = _
       (FILE_DEVICE_HAL << 16) _
       Or (FILE_ANY_ACCESS << 14) _
       Or &H54 _
       Or METHOD_BUFFERED

    Public Shared Function ObtenerIDDispositivo() As String
        Dim BytesOut As Integer
        ' New Byte(255) gives 256 bytes; if the call reports failure, nothing is parsed and
        ' Nothing is returned.
        Dim OutBuff() As Byte = New Byte(255) {}
        BytesOut = 0
        If Not KernelIoControl(IOCTL_HAL_GET_DEVICEID, _
           IntPtr.Zero, 0, OutBuff, OutBuff.Length, BytesOut) Then
            Return Nothing
        End If

        ' Positions 4, 12 and 16 of the buffer hold offsets and a byte count that point back into
        ' the same buffer, read in the machine's byte order.
        Dim Desplazamiento As Integer = BitConverter.ToInt32(OutBuff, 4)
        Dim DesplazamientoPlataforma As Integer = BitConverter.ToInt32(OutBuff, 12)
        Dim BytesPlataforma As Integer = BitConverter.ToInt32(OutBuff, 16)
        Dim DevIDout As New Text.StringBuilder
        ' Gives 8 hex digits then three groups of 4, each followed by a dash, so with zero
        ' platform bytes the result ends in a dash.
        DevIDout.Append(String.Format("{0:X8}-{1:X4}-{2:X4}-{3:X4}-", _
                  BitConverter.ToInt32(OutBuff, Desplazamiento), _
                  BitConverter.ToInt16(OutBuff, Desplazamiento + 4), _
                  BitConverter.ToInt16(OutBuff, Desplazamiento + 6), _
                  BitConverter.ToInt16(OutBuff, Desplazamiento + 8)))
        ' Each of the BytesPlataforma bytes starting at DesplazamientoPlataforma adds two hex digits.
        ' For example, 6 bytes add 12 characters, and 0 bytes add none.
        For i As Integer = DesplazamientoPlataforma To DesplazamientoPlataforma + (BytesPlataforma - 1)
            DevIDout.Append(String.Format("{0:X2}", OutBuff(i)))
        Next
        Return DevIDout.ToString
    End Function

    ''' <summary>
    ''' Retorna la Ruta en la que se encuentra la DLL que invoca
    ''' </summary>
    ''' <param name="backSlash">"\" al final de la ruta.</param>
    Public Function DLLPath(Optional ByVal backSlash As Boolean = False) As String
        Dim r As String = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location) 'Ruta sin utlima "\"
        If backSlash Then r &= "\"
        Return r
    End Function
End Class
End Namespace
