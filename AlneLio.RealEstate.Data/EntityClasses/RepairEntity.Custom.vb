Imports AlneLio.RealEstate.Data.RelationClasses

Namespace EntityClasses
Partial Public Class RepairEntity
End Class

End Namespace
