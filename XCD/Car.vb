Imports Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' The cars of the file that Collection.FFN names, by zero-based index.
''' </summary>
Public Class Car

    Public Function GetPictureTitle(ByVal index As UInt16) As String
        Return GetCar(index).<picture>.@title
    End Function

    ''' <summary>
    ''' The picture element holds the base64 of a PNG or JPEG file.
    ''' </summary>
    Public Function GetPicture(ByVal index As UInt16) As stdole.StdPicture
        Dim bytes As Byte() = Convert.FromBase64String(GetCar(index).<picture>.Value)
        Return ImageToIPicture(Image.FromStream(New IO.MemoryStream(bytes)))
    End Function

    ''' <summary>
    ''' The value of a tag, such as "Year" or "Tank Volume"; an empty string where the car lacks it.
    ''' </summary>
    Public Function GetValue(ByVal index As UInt16, ByVal tagName As String) As String
        Return If(GetCar(index).<value>.Where(Function(v) v.@tag = tagName).Value, "")
    End Function

End Class
