Imports AlneLio.RealEstate.Data.EntityClasses

''' <summary>
''' Program users, edited in the grid itself; frmUserList saves the list.
''' </summary>
Public Class uiUserList

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' A new user is added as an empty row to fill in the grid; there is no user detail form.
    ''' </summary>
    Public Overrides Sub NewEntity()
        Dim User As New UserEntity
        User.Createtimestamp = Date.Now
        User.Updatetimestamp = Date.Now
        AddEntity(User)
    End Sub


End Class
