''' <summary>
''' Enable All (Form1.Label4_Click) empties the "Mods Here" holding folder into the game folder
''' with MoveAllItemsTo.
''' </summary>
Module DirectoryInfoExtensions
    ''' <summary>
    ''' Moves every file, then every folder, of this directory into the destination folder. An error,
    ''' such as a name already there, reaches the caller and the items after it stay where they are.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub MoveAllItemsTo(ByVal source As IO.DirectoryInfo, ByVal destination As String)
        For Each fi As IO.FileInfo In source.GetFiles()
            fi.MoveTo(IO.Path.Combine(destination, fi.Name))
        Next
        For Each dii As IO.DirectoryInfo In source.GetDirectories()
            dii.MoveTo(IO.Path.Combine(destination, dii.Name))
        Next
    End Sub
End Module
