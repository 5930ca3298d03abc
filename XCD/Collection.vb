''' <summary>
''' A CAR file: an XML collection element with a title, version and XCD version, holding one car
''' element for each picture.
''' </summary>
Public Class Collection

    Public Property FFN() As String
        Get
            Return CarFile.FFN
        End Get
        Set(ByVal value As String)
            CarFile.FFN = value
        End Set
    End Property

    ''' <summary>
    ''' False, without throwing, for a file that is missing, not XML or not a collection.
    ''' </summary>
    Public Function IsCarFile() As Boolean
        Try
            Return Load().Root.Name = "collection"
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function GetCount() As UInt16
        Return Load().Root.<car>.Count
    End Function

    Public Function GetTitle() As String
        Return Load().Root.@title
    End Function

    Public Function GetVersion() As String
        Return Load().Root.@version
    End Function

    Public Function GetXCDVersion() As String
        Return Load().Root.@xcdVersion
    End Function

End Class
