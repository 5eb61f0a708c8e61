''' <summary>
''' Hands out the terminal font that My.Resources.VideoTerminalScreen holds, one Font per size.
''' The font bytes are loaded once into a private collection that lives as long as the program,
''' since its fonts are usable only while the collection and the copied bytes are alive.
''' </summary>
Public Class CustomFont

    Private Shared fontCollection As System.Drawing.Text.PrivateFontCollection
    Private Shared fontBuffer As IntPtr
    Private Shared fonts As New Dictionary(Of Single, Font)

    ''' <summary>
    ''' Returns the terminal font at the given size. Where the runtime cannot draw with a font of
    ''' a private collection (Mono's GDI+ cannot), the installed generic monospace family is used.
    ''' </summary>
    Public Shared Function GetInstance(size As Single) As Font
        If Not fonts.ContainsKey(size) Then
            If fontCollection Is Nothing Then
                Dim bytes As Byte() = My.Resources.VideoTerminalScreen
                fontBuffer = Runtime.InteropServices.Marshal.AllocCoTaskMem(bytes.Length)
                Runtime.InteropServices.Marshal.Copy(bytes, 0, fontBuffer, bytes.Length)
                fontCollection = New System.Drawing.Text.PrivateFontCollection
                fontCollection.AddMemoryFont(fontBuffer, bytes.Length)
            End If
            Dim font As Font
            Try
                font = New Font(fontCollection.Families(0), size)
                Dim height As Integer = font.Height
            Catch ex As ArgumentException
                font = New Font(FontFamily.GenericMonospace, size)
            End Try
            fonts(size) = font
        End If
        Return fonts(size)
    End Function

End Class
