' Declares ReportBuilder, a class that has no members.
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class ReportBuilder

End Class
