' Edits the text of one call log in a rich-text control. Setting CallDetail loads the entity's
' text into the control, and Save copies the edited text back before raising Save_Clicked. Delete
' and New only raise events, so their handlers do the work.
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class frmCall

#Region " Properties "
    Private CallLog As CalllogEntity

    ''' <summary>
    ''' Set this before Save or Delete, since both use the stored entity.
    ''' </summary>
    Public Property CallDetail() As CalllogEntity
        Get
            Return CallLog
        End Get
        Set(ByVal Value As CalllogEntity)
            CallLog = Value
            UiTextControl1.RTFControlText = CallLog.Call
        End Set
    End Property
#End Region

#Region " Save "
    Public Event Save_Clicked(ByVal Document As CalllogEntity)
    Public Overrides Sub Save()
        ' The text is copied back first so that Save_Clicked handlers receive the edited text.
        CallLog.Call = UiTextControl1.RTFControlText
        RaiseEvent Save_Clicked(CallLog)
    End Sub
#End Region

#Region " Delete "
    Public Event Delete_Clicked(ByVal Document As CalllogEntity)
    Public Overrides Sub Delete()
        RaiseEvent Delete_Clicked(CallLog)
    End Sub
#End Region

#Region " New "
    Public Event New_Clicked(ByVal sender As Object)

    Public Overrides Sub NewDoc()
        RaiseEvent New_Clicked(Me)
    End Sub
#End Region

#Region " Print "
    Public Overrides Sub Print()
        UiTextControl1.Print("")
    End Sub

    Public Overrides Sub PrintPreview()
        UiTextControl1.PrintPreview("")
    End Sub
#End Region
End Class
