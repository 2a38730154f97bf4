' Common base for every script. It pairs a ScriptEntity with the LayoutControl that shows it,
' wraps that control in a ContactLayout that subclasses use to build their editors, and owns the
' unit of work their Save methods queue entities on. Layout persistence stores and finds the
' layout by Scriptid under Database.DirectoryPath.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Public MustInherit Class Script
    Protected ScrptLayout As ContactLayout
    Protected uLayout As LayoutControl
    ''' <summary>
    ''' One unit of work per script instance, created with the object and reused by every Save on
    ''' it.
    ''' </summary>
    Protected uow As New UnitOfWork2

    Public Property LayoutCntrl() As LayoutControl
        Get
            Return uLayout
        End Get
        Set(ByVal Value As LayoutControl)
            uLayout = Value
        End Set
    End Property

    Protected _Script As ScriptEntity
    Public Property Script() As ScriptEntity
        Get
            Return _Script
        End Get
        Set(ByVal Value As ScriptEntity)
            _Script = Value
        End Set
    End Property
    Property Scriptlayout() As ContactLayout
        Get
            Return ScrptLayout
        End Get
        Set(ByVal Value As ContactLayout)
            ScrptLayout = Value
        End Set
    End Property
    Public Sub New()
        ' uLayout has not been assigned yet, so ContactLayout receives Nothing. Setting
        ' LayoutCntrl later changes only uLayout, not this ContactLayout.
        Scriptlayout = New ContactLayout(uLayout)
    End Sub
    Public Sub New(ByVal Script As ScriptEntity, ByVal layout As LayoutControl)
        uLayout = layout
        ' The layout control is stored before ContactLayout is built so the wrapper receives the
        ' real control. Script must be set before any layout load, save or delete, since all three
        ' read Scriptid.
        Scriptlayout = New ContactLayout(uLayout)
        Me.Script = Script
    End Sub
    Protected Sub LoadScriptLayout()

        InterfaceLayout.RestoreLayout(Me.Script.Scriptid, LayoutCntrl, Database.DirectoryPath)
    End Sub
    Protected Sub SaveScriptLayout()
        InterfaceLayout.SaveLayout(Me.Script.Scriptid, LayoutCntrl, Database.DirectoryPath)
    End Sub
    Protected Sub DeleteScriptLayout()
        ' Delete passes the file name with ".xml" appended, whereas restore and save pass the bare
        ' Scriptid.
        InterfaceLayout.DeleteLayout(Me.Script.Scriptid & ".xml", Database.DirectoryPath)
    End Sub

End Class
