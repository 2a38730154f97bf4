' Resolves the lien to its concrete type through LienBuilder and then returns a lien detail form
' for it.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder

Public Class LienFactory

    Public Overloads Shared Function GetDetailForm(ByVal item As LienEntity) As Form
        item = LienBuilder.GetLienType(item)
        ' Any lien that is not Nothing passes the first test, and Nothing reaches Case Else; both
        ' of these paths return frmLien.
        Select Case True
            Case TypeOf item Is LienEntity
                Return New frmLien(item)

            Case TypeOf item Is LienEntity
                Return New frmLienForeclose(item)

            Case Else
                Return New frmLien(item)

        End Select
    End Function


End Class
