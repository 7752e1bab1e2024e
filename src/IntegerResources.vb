' Hidden values: the product keeps these numbers encoded and they are not decoded here.
' ReadInt32At yields 0 for every index.
Friend NotInheritable Class IntegerResources
    Public Shared Function ReadInt32At(ByVal indice As Integer) As Integer
        Return 0
    End Function
End Class
