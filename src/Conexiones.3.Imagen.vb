Imports System.IO

''' <summary>
''' Picture columns: an Image to the bytes stored in the database, and back.
''' </summary>
Partial Module Conexiones

    ''' <summary>
    ''' The image as JPEG bytes (Nothing when there is no image).
    ''' </summary>
    Public Function ImageToByteArray(ByVal Imagen As Image) As Byte()
        If Imagen Is Nothing Then Return Nothing
        Dim ms As New MemoryStream
        Imagen.Save(ms, Imaging.ImageFormat.Jpeg)
        Return ms.ToArray
    End Function

    ''' <summary>
    ''' The image held in the bytes read from the database (Nothing for no bytes, as a picture
    ''' column read through COALESCE(Imagen, '') gives).
    ''' </summary>
    Public Function ByteArrayToImage(ByVal Bytes As Byte()) As Image
        If Bytes Is Nothing OrElse Bytes.Length = 0 Then Return Nothing
        Return Image.FromStream(New MemoryStream(Bytes))
    End Function
End Module
