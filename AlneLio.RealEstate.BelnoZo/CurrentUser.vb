Public NotInheritable Class CurrentUser

    ''' <summary>
    ''' LoggedUser is one shared instance handed out by GetCurrentUser, so a LogIn made through
    ''' GetCurrentUser changes the user every caller of GetCurrentUser sees.
    ''' </summary>
    Private Shared LoggedUser As New CurrentUser


    ''' <summary>
    ''' An instance made with New is separate from the shared one, and its User stays Nothing until
    ''' LogIn succeeds on that instance.
    ''' </summary>
    Public Sub New()
    End Sub


    ''' <summary>
    ''' Permissions starts as an empty collection, and neither LogIn nor GetUserData assigns it; it
    ''' changes only through its setter.
    ''' </summary>
    Private _Permissions As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.UserpermissionEntity)
    Public Property Permissions() As Data.HelperClasses.EntityCollection(Of Data.EntityClasses.UserpermissionEntity)
        Get
            Return _Permissions
        End Get
        Set(ByVal Value As Data.HelperClasses.EntityCollection(Of Data.EntityClasses.UserpermissionEntity))
            _Permissions = Value
        End Set
    End Property
    ''' <summary>
    ''' _User is Nothing until a successful LogIn, and every profile property below reads through
    ''' User, so reading any of them before then throws a NullReferenceException.
    ''' </summary>
    Private _User As Data.EntityClasses.UserEntity
    Public ReadOnly Property User() As Data.EntityClasses.UserEntity
        Get
            Return _User
        End Get
    End Property

    ''' <summary>
    ''' The setter writes straight onto the loaded entity, and nothing in this class saves that
    ''' change.
    ''' </summary>
    Public Property UserSkin() As String
        Get
            Return User.Skin
        End Get
        Set(ByVal Value As String)
            User.Skin = Value
        End Set
    End Property
    Public ReadOnly Property UserID() As String
        Get
            Return User.Userid
        End Get

    End Property

    Public ReadOnly Property FullName() As String
        Get
            Return User.Name
        End Get
    End Property

    Public ReadOnly Property FirstName() As String
        Get
            Return User.Firstname
        End Get
    End Property

    Public ReadOnly Property LastName() As String
        Get
            Return User.Lastname
        End Get
    End Property

    Public ReadOnly Property CompanyName() As String
        Get
            Return User.Companyname
        End Get
    End Property

    Public ReadOnly Property Address() As String
        Get
            Return User.Address
        End Get
    End Property

    Public ReadOnly Property City() As String
        Get
            Return User.City
        End Get
    End Property

    Public ReadOnly Property State() As String
        Get
            Return User.State
        End Get
    End Property

    Public ReadOnly Property Zip() As String
        Get
            Return User.Zip
        End Get
    End Property

    Public ReadOnly Property Phone() As String
        Get
            Return User.Phone
        End Get
    End Property

    Public ReadOnly Property Fax() As String
        Get
            Return User.Fax
        End Get
    End Property

    Public ReadOnly Property Mobile() As String
        Get
            Return User.Mobile
        End Get
    End Property

    Public ReadOnly Property Email() As String
        Get
            Return User.Email
        End Get
    End Property

    Public ReadOnly Property Website() As String
        Get
            Return User.Website
        End Get
    End Property

    Public Shared Function GetCurrentUser() As CurrentUser
        Return LoggedUser
    End Function

    ''' <summary>
    ''' Passes the given entity and a prefetch path for its email accounts and user permissions to
    ''' Database.GetEntity. It then returns that same instance and leaves _User unchanged.
    ''' </summary>
    Public Function GetUserData(ByVal User As Data.EntityClasses.UserEntity) As Data.EntityClasses.UserEntity
        '///PREFETCH/////
        Dim User_path As New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPath2(AlneLio.RealEstate.Data.EntityType.UserEntity)
        User_path.Add(Data.EntityClasses.UserEntity.PrefetchPathEmailaccount)
        User_path.Add(Data.EntityClasses.UserEntity.PrefetchPathUserpermission)
        Database.GetEntity(User, User_path)

        Return User
    End Function


    Public Function LogIn(ByVal UserID As String, ByVal Password As String) As Boolean
        ' Nothing compares equal to "" in Visual Basic, so a missing or empty user ID or password
        ' returns False before any database call.
        If UserID <> "" And Password <> "" Then
            ' The entity is keyed by the given UserID and loaded with the same prefetch path as
            ' GetUserData.
            Dim User As New Data.EntityClasses.UserEntity(UserID)

            '///PREFETCH/////
            Dim User_path As New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPath2(AlneLio.RealEstate.Data.EntityType.UserEntity)
            User_path.Add(Data.EntityClasses.UserEntity.PrefetchPathEmailaccount)
            User_path.Add(Data.EntityClasses.UserEntity.PrefetchPathUserpermission)

            Database.GetEntity(User, User_path)


            ' The entity is stored in _User only on a match. A failed attempt returns False and
            ' leaves any earlier user in place.
            If User.Password = Password Then
                _User = User
                Return True
            Else
                Return False
            End If


        Else
            Return False
        End If

    End Function
End Class
