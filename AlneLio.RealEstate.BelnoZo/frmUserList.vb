' Pairs a uiUserList control with an empty UserEntity collection and names its grid layout.
Partial Public Class frmUserList

    Public Sub New()
        MyBase.New(New uiUserList, New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.UserEntity))
        InitializeComponent()

        Me.GridLayoutName = "UserList"
    End Sub
End Class
