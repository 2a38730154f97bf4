Imports System.Reflection
Imports System.Windows.Forms
Imports AlneLio.RealEstate.BelnoZo
Imports AlneLio.RealEstate.Data

''' <summary>
''' Every form, user control and dialog of the Builder, JalraTra and BelnoZo parts constructs once, so that each
''' key its designer reads from its .resx (and from My.Resources) is found.
''' </summary>
<Collection("Database")>
Public Class ResourceTests

    <Fact>
    Public Sub EveryFormControlAndDialogConstructs()
        ' DialogAnswer is created with Cancel and kept for the whole test, and the captions it
        ' gathers are joined into the message of the setup assertion below.
        Using answer As New DialogAnswer(DialogResult.Cancel)
            UseTempFolder()
            Assert.True(New Database(Database.DatabaseType.Local).SetupDatabase(), String.Join(" | ", answer.Captions))
            Assert.True(CurrentUser.GetCurrentUser.LogIn("Admin", "RealEstateSystem"))
            Dim failures As New List(Of String)
            Dim count As Integer
            For Each name As String In {"AlneLioRealEstateBuilder", "JalraTra", "AlneLioRealEstateBelnoZo"}
                For Each type As Type In Assembly.Load(name).GetTypes()
                    ' Abstract and open generic types cannot be instantiated, and types that are
                    ' not Controls are not windows, so all of them are skipped before anything is
                    ' counted.
                    If type.IsAbstract OrElse type.ContainsGenericParameters OrElse Not GetType(Control).IsAssignableFrom(type) Then Continue For
                    Try
                        ' A window built only from arguments (an entity, a list) has its keys checked without construction.
                        If type.GetConstructor(Type.EmptyTypes) IsNot Nothing Then
                            count += 1
                            ' Only windows with a parameterless constructor are built and counted,
                            ' and each one is disposed at once so no window outlives its loop
                            ' step.
                            CType(Activator.CreateInstance(type), Control).Dispose()
                        End If
                        For Each key As String In DesignerKeys(type)
                            ' ComponentResourceManager(type) reads the resources named after the
                            ' type, and GetObject returns Nothing for a key that is absent, so a
                            ' missing key is recorded rather than thrown.
                            If New System.ComponentModel.ComponentResourceManager(type).GetObject(key) Is Nothing Then failures.Add(type.FullName & ": no key " & key)
                        Next
                    Catch ex As TargetInvocationException
                        ' Activator wraps a constructor's exception in TargetInvocationException,
                        ' so the inner exception is reported to show the real cause.
                        failures.Add(type.FullName & ": " & ex.InnerException.ToString())
                    Catch ex As Exception
                        failures.Add(type.FullName & ": " & ex.ToString())
                    End Try
                Next
                ' SingleOrDefault gives Nothing when an assembly has no My.Resources class, and
                ' If(..., {}) then gives an empty array, so the loop below does nothing.
                Dim myResources As Type = Assembly.Load(name).GetTypes().SingleOrDefault(Function(t) t.FullName.EndsWith("My.Resources.Resources"))
                For Each item As PropertyInfo In If(myResources?.GetProperties(BindingFlags.Static Or BindingFlags.NonPublic), {})
                    ' The Culture property is skipped because it is Nothing until something sets
                    ' it, while every other Friend Shared property must return a value.
                    If item.PropertyType IsNot GetType(System.Globalization.CultureInfo) AndAlso item.GetValue(Nothing) Is Nothing Then failures.Add(myResources.FullName & ": no key " & item.Name)
                Next
            Next
            ' This guards against a pass that proves nothing: with few or no parameterless
            ' controls found, an empty failure list would say little.
            Assert.True(count > 100, count.ToString())
            Assert.True(failures.Count = 0, failures.Count & " of " & count & " failed:" & vbLf & String.Join(vbLf, failures))
        End Using
    End Sub

    ''' <summary>The keys the type's own InitializeComponent (and its InitializeComponentPartN) reads: ldstr "key" followed by callvirt GetObject/GetString.</summary>
    Private Shared Function DesignerKeys(ByVal type As Type) As List(Of String)
        Dim keys As New List(Of String)
        ' DeclaredOnly keeps a base class's InitializeComponent from being scanned again under
        ' each derived type, and the prefix match also takes InitializeComponentPart2 and the
        ' like.
        For Each method As MethodInfo In type.GetMethods(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            If Not method.Name.StartsWith("InitializeComponent") Then Continue For
            Dim il As Byte() = method.GetMethodBody().GetILAsByteArray()
            ' Each match spans ten bytes: the ldstr byte at i, its token at i+1 to i+4, the
            ' callvirt byte at i+5 and its token at i+6 to i+9, so i stops at Length - 10 to keep
            ' i+9 inside the array; for 20 bytes, i runs from 0 to 10.
            For i As Integer = 0 To il.Length - 10
                If il(i) = &H72 AndAlso il(i + 4) = &H70 AndAlso il(i + 5) = &H6F Then
                    Dim called As MethodBase = type.Module.ResolveMethod(BitConverter.ToInt32(il, i + 6))
                    ' Only GetObject or GetString on a ResourceManager or a subclass counts, so
                    ' strings passed to other methods are not taken as keys.
                    If GetType(System.Resources.ResourceManager).IsAssignableFrom(called.DeclaringType) AndAlso (called.Name = "GetObject" OrElse called.Name = "GetString") Then
                        keys.Add(type.Module.ResolveString(BitConverter.ToInt32(il, i + 1)))
                    End If
                End If
            Next
        Next
        Return keys
    End Function

End Class
