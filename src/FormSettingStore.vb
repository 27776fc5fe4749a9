''' <summary>
''' Keeps a form's location and size in the current user's registry under the given path, and
''' restores them at the next start.
''' </summary>
Public Class FormSettingStore
    Private KeyPath As String

    Public Sub New(ByVal AppRegistryPath As String, ByVal FormName As String)
        KeyPath = AppRegistryPath & FormName
    End Sub

    Public Sub ApplySettings(ByVal MyForm As Form)
        Dim Key As RegistryKey = Registry.CurrentUser.OpenSubKey(KeyPath)
        If Key Is Nothing Then Exit Sub 'nothing saved yet
        MyForm.StartPosition = FormStartPosition.Manual
        MyForm.Location = New Point(Key.GetValue("Left", MyForm.Left), Key.GetValue("Top", MyForm.Top))
        MyForm.Size = New Size(Key.GetValue("Width", MyForm.Width), Key.GetValue("Height", MyForm.Height))
        Key.Close()
    End Sub

    Public Sub SaveSettings(ByVal MyForm As Form)
        Dim Key As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyPath)
        Key.SetValue("Left", MyForm.Left)
        Key.SetValue("Top", MyForm.Top)
        Key.SetValue("Width", MyForm.Width)
        Key.SetValue("Height", MyForm.Height)
        Key.Close()
    End Sub
End Class
