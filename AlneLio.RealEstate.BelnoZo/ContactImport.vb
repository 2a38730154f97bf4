' Registers the contact columns that an import can target, on top of the general import base. Each
' entry maps a contact field-index value to the name shown in the mapping dropdown.
Imports AlneLio.RealEstate.Data

Public MustInherit Class ContactImport
    Inherits Import

    ''' <summary>
    ''' Runs after the base constructor, so Fields already exists. Hashtable.Add throws
    ''' ArgumentException on a repeated key, so a subclass must not add these keys again.
    ''' </summary>
    Public Sub New()
        Dim ht As Hashtable = MyBase.Fields

        ht.Add(ContactFieldIndex.Address, "Address")
        ht.Add(ContactFieldIndex.City, "City")
        ht.Add(ContactFieldIndex.County, "County")
        ht.Add(ContactFieldIndex.Email, "Email")
        ht.Add(ContactFieldIndex.Fax, "Fax")
        ht.Add(ContactFieldIndex.FirstName, "First Name")
        ht.Add(ContactFieldIndex.LastName, "Last Name")
        ht.Add(ContactFieldIndex.Mobile, "Mobile")
        ht.Add(ContactFieldIndex.PartnerName, "Full Name")
        ht.Add(ContactFieldIndex.Phone, "Phone")
        ht.Add(ContactFieldIndex.State, "State")
        ht.Add(ContactFieldIndex.WorkPhone, "Work Phone")
        ht.Add(ContactFieldIndex.Zip, "Zip")
        ht.Add(ContactFieldIndex.Website, "Website")
    End Sub

End Class
