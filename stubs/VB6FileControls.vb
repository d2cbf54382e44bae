' Working replacement for the drive, folder and file lists of the VB6 compatibility library
' (Microsoft.VisualBasic.Compatibility.VB6), which is not to be had here. A list that is filled
' again after its Drive or Path changes raises no SelectedIndexChanged: only a pick does.
Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            For Each d As IO.DriveInfo In IO.DriveInfo.GetDrives()
                Items.Add(d.Name)
            Next
        End Sub

        Public Property Drive As String
            Get
                Return If(SelectedIndex < 0, "", CStr(SelectedItem))
            End Get
            Set(ByVal value As String)
                SelectedIndex = Items.IndexOf(value)
            End Set
        End Property
    End Class

    ' A list of the entries of the folder Path.
    Public MustInherit Class PathListBox
        Inherits ListBox

        Private pathValue As String = ""
        Protected filling As Boolean

        Protected MustOverride Function Entries(ByVal folder As String) As IEnumerable(Of String)

        Public Property Path As String
            Get
                Return pathValue
            End Get
            Set(ByVal value As String)
                Dim names As String() = Entries(value).ToArray()
                filling = True
                Items.Clear()
                Items.AddRange(names)
                filling = False
                pathValue = value
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            If Not filling Then MyBase.OnSelectedIndexChanged(e)
        End Sub
    End Class

    ' Lists ".." for the parent folder, then the folders inside Path; picking one makes it the Path.
    Public Class DirListBox
        Inherits PathListBox

        Protected Overrides Function Entries(ByVal folder As String) As IEnumerable(Of String)
            Dim names = IO.Directory.GetDirectories(folder).Select(AddressOf IO.Path.GetFileName).OrderBy(Function(n) n, StringComparer.Ordinal)
            Return If(IO.Directory.GetParent(folder) Is Nothing, names, names.Prepend(".."))
        End Function

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            If Not filling AndAlso SelectedIndex >= 0 Then
                Dim picked As String = CStr(SelectedItem)
                Path = If(picked = "..", IO.Directory.GetParent(Path).FullName, IO.Path.Combine(Path, picked))
            End If
            MyBase.OnSelectedIndexChanged(e)
        End Sub
    End Class

    ' Lists the files inside Path that match Pattern.
    Public Class FileListBox
        Inherits PathListBox

        Public Property Pattern As String = "*.*"

        Public ReadOnly Property FileName As String
            Get
                Return If(SelectedIndex < 0, "", CStr(SelectedItem))
            End Get
        End Property

        Protected Overrides Function Entries(ByVal folder As String) As IEnumerable(Of String)
            Return IO.Directory.GetFiles(folder, Pattern).Select(AddressOf IO.Path.GetFileName).OrderBy(Function(n) n, StringComparer.Ordinal)
        End Function
    End Class
End Namespace
