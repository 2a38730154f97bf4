''' <summary>
''' What frmScript asks of the call script it shows, whatever kind of contact the script takes in.
''' Each Script subclass builds its editors on the form's layout and saves them as its own entity.
''' </summary>
Public Interface IScript
    Sub SetFields()
    Sub Save()
    Sub RefreshScript()
    Sub DeleteScript()
    Sub SaveLayout()
    Sub RestoreLayout()
End Interface
