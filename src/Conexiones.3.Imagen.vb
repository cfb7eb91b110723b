Imports System.IO

''' <summary>
''' Picture columns: an Image to the bytes stored in the database, and back (issue 3).
''' </summary>
Partial Module Conexiones

    ''' <summary>
    ''' The image as JPEG bytes.
    ''' </summary>
    Public Function ImageToByteArray(ByVal Imagen As Image) As Byte()
        Dim ms As New MemoryStream
        Imagen.Save(ms, Imaging.ImageFormat.Jpeg)
        Return ms.ToArray
    End Function

    ''' <summary>
    ''' The image held in the bytes read from the database.
    ''' </summary>
    Public Function ByteArrayToImage(ByVal Bytes As Byte()) As Image
        Return Image.FromStream(New MemoryStream(Bytes))
    End Function
End Module
