' Placeholder until Load Document is written for every type.
Partial Class Form10
    Public Sub DocLoadContacts()
    End Sub
    Public Sub DocLoadPasswords()
    End Sub
    Public Sub DocLoadPetrol()
    End Sub
    Public Sub DocLoadAccounting()
    End Sub
    Public Sub DocLoadApps()
    End Sub
    Public Sub DocLoadStock()
    End Sub
End Class
