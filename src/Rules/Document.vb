Namespace Rules
Public Module Document
    Public Enum SubEntityType
        Entity
        EntitySupplier
        EntityFroCliente
        CategoryForClient
    End Enum

    ''' <summary>
    ''' Labels follow the enum's implicit values 0 to 3, so reordering the enum changes which label
    ''' each member gets.
    ''' </summary>
    Public Function GetSubEntityTypeString(ByVal t As SubEntityType) As String
        Select Case t
            Case 0
                Return "Prodotto"
            Case 1
                Return "Fornitore associato"
            Case 2
                Return "Listino per cliente"
            Case 3
                Return "Cliente associato a categoria"
            ' Any value outside 0 to 3 gets the error label instead of throwing.
            Case Else
                Return "Errore!!!"
        End Select
    End Function
End Module
End Namespace
