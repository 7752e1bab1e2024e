' Hidden values: the product keeps these strings encoded and they are not decoded here.
' ReadString yields "" for every index.
Friend NotInheritable Class StringResources
    Public Shared Function ReadString(ByVal indice As Integer) As String
        Return ""
    End Function
End Class
