' Stand-in for AxAcroPDFLib.AxAcroPDF, the wrapper of Adobe Reader's ActiveX PDF control, which
' can't be had here. It renders nothing: LoadFile checks that the file is a readable PDF and shows
' its path as the control's text.
Public Class AxAcroPDF
    Inherits System.Windows.Forms.Label

    Public Function LoadFile(ByVal fileName As String) As Boolean
        Dim data As Byte() = System.IO.File.ReadAllBytes(fileName)
        If data.Length < 5 OrElse System.Text.Encoding.ASCII.GetString(data, 0, 5) <> "%PDF-" Then
            Throw New System.IO.InvalidDataException(fileName & " does not begin with the PDF header")
        End If
        Me.Text = fileName
        Return True
    End Function
End Class
