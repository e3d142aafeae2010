Namespace Rules
Public Module Document
    ''' <summary>
    ''' Each member has its own label in GetSubEntityTypeString, so a new member needs a new Case
    ''' there or it falls through to the error label.
    ''' </summary>
    Public Enum SubEntityType
        Entity
        EntitySupplier
        EntityFroCliente
        CategoryForClient
    End Enum

    ''' <summary>
    ''' Maps each member to a fixed Italian display label, for example EntitySupplier gives
    ''' "Fornitore associato".
    ''' </summary>
    Public Function GetSubEntityTypeString(ByVal t As SubEntityType) As String
        Select Case t
            Case SubEntityType.Entity
                Return "Prodotto"
            Case SubEntityType.EntitySupplier
                Return "Fornitore associato"
            Case SubEntityType.EntityFroCliente
                Return "Listino per cliente"
            Case SubEntityType.CategoryForClient
                Return "Cliente associato a categoria"
            ' Any value outside the enum gets the error label instead of throwing.
            Case Else
                Return "Errore!!!"
        End Select
    End Function
End Module
End Namespace
