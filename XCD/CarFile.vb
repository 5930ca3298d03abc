''' <summary>
''' The CAR file that Collection.FFN names. Car reads the same file, so both classes share this value.
''' </summary>
Friend Module CarFile

    Friend FFN As String

    Friend Function Load() As XDocument
        Return XDocument.Load(FFN)
    End Function

    ''' <summary>
    ''' The car at a zero-based index.
    ''' </summary>
    Friend Function GetCar(ByVal index As UInt16) As XElement
        Return Load().Root.<car>(index)
    End Function

End Module
