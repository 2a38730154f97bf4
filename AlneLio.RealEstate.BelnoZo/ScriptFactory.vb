' Creates a new, empty script entity of the same concrete type as the script it is given, so
' callers can start a blank script of a matching kind without naming the type. The given entity is
' used only for its type; none of its field values are copied.
Imports AlneLio.RealEstate.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder

Public Class ScriptFactory

    Public Overloads Shared Function GetNewScript(ByVal item As ScriptEntity) As IEntity2
        ' The cases are tested in order and the first match wins; a plain ScriptEntity or an
        ' unlisted subtype reaches the end without a Return and gives Nothing.
        Select Case True
            Case TypeOf item Is SellerScriptEntity
                Return New SellerScriptEntity
            Case TypeOf item Is WorkEquityScriptEntity
                Return New WorkEquityScriptEntity
            Case TypeOf item Is RehabBuyerScriptEntity
                Return New RehabBuyerScriptEntity
            Case TypeOf item Is RetailBuyerScriptEntity
                Return New RetailBuyerScriptEntity
            Case TypeOf item Is LandlordBuyerScriptEntity
                Return New LandlordBuyerScriptEntity
            Case TypeOf item Is OwnerFinanceBuyerScriptEntity
                Return New OwnerFinanceBuyerScriptEntity
            Case TypeOf item Is HardMoneyScriptEntity
                Return New HardMoneyScriptEntity
            Case TypeOf item Is NoteBuyerScriptEntity
                Return New NoteBuyerScriptEntity
            Case TypeOf item Is PrivateLenderScriptEntity
                Return New PrivateLenderScriptEntity
        End Select
    End Function


End Class
