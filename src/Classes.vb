Imports DevComponents.DotNetBar

Friend NotInheritable Class ActionCollection
    Friend Shared ReadOnly addressHandle As ActionCollection
    ''' <summary>
    ''' Math.Round on a Decimal rounds halves to the even neighbour, so 2.5 becomes 2, 3.5 becomes 4
    ''' and -2.5 becomes -2. The result stays a Decimal with a zero fractional part;
    ''' ResourceCollection rounds the same way when it converts to Integer.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Decimal) As Decimal
        Return System.Math.Round(value)
    End Function
End Class

Friend NotInheritable Class ActionContext
    Friend Shared ReadOnly addressHandle As ActionContext
    ''' <summary>
    ''' GetBytes writes the four bytes in the machine's byte order. On a little-endian machine 258
    ''' (hex 102) gives {2, 1, 0, 0}. RegistryResolver reads such an array back, and SelectionTree's
    ''' Array.Reverse turns it into big-endian order.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Integer) As Byte()
        Return System.BitConverter.GetBytes(value)
    End Function
End Class

Friend NotInheritable Class ActionDictionary
    Friend Shared ReadOnly addressHandle As ActionDictionary
    ''' <summary>
    ''' Each call returns a new empty list, so two callers never share one. WindowService appends to
    ''' a list like this, OptionsResolver searches it, NetworkQueue counts it and ServerSet copies
    ''' it into an array.
    ''' </summary>
    Friend Shared Function ResolveProcess() As System.Collections.Generic.List(Of Long)
        Return New System.Collections.Generic.List(Of Long)()
    End Function
End Class

Friend NotInheritable Class ActionHelper
    Friend Shared ReadOnly addressHandle As ActionHelper
    ''' <summary>
    ''' Moves the cursor of the FileStream. A negative value throws ArgumentOutOfRangeException. A
    ''' value past the end is accepted, and the file only grows when something is then written
    ''' there. PathStack and TemplateContext do the same on any Stream.
    ''' </summary>
    Friend Shared Sub ResolveProcess(stream As System.IO.FileStream, value As Long)
        stream.Position = value
    End Sub
End Class

Friend NotInheritable Class ActionService
    Friend Shared ReadOnly addressHandle As ActionService
    ''' <summary>
    ''' The List indexer throws ArgumentOutOfRangeException for an index below zero or not below
    ''' Count, so with three controls only 0, 1 and 2 are valid. PcitureSerializer gives the Count
    ''' to check against, and AssemblyCollection writes to the same positions.
    ''' </summary>
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of System.Windows.Forms.Control), index As Integer) As System.Windows.Forms.Control
        Return list(index)
    End Function
End Class

Friend NotInheritable Class ActionToken
    Friend Shared ReadOnly addressHandle As ActionToken
    ' The argument is the array length (like New String(length - 1) {}).
    Friend Shared Function ResolveProcess(length As Integer) As String()
        ' A length of 0 gives upper bound -1, which VB accepts as an empty array. A length of 3
        ' gives indices 0 to 2. Every element starts as Nothing, not as an empty string.
        Return New String(length - 1) {}
    End Function
End Class

Friend NotInheritable Class ActivatorDesigner
    Friend Shared ReadOnly addressHandle As ActivatorDesigner
    ''' <summary>
    ''' ShowDialog blocks the caller until the form closes, then returns the DialogResult that
    ''' closed it, which ConfigService can set. A form shown this way is only hidden when it closes,
    ''' not disposed, so the caller still owns it and has to dispose it.
    ''' </summary>
    Friend Shared Function ResolveProcess(form As System.Windows.Forms.Form) As System.Windows.Forms.DialogResult
        Return form.ShowDialog()
    End Function
End Class

Friend NotInheritable Class ActivatorList
    Friend Shared ReadOnly addressHandle As ActivatorList
    ''' <summary>
    ''' Reading Position throws NotSupportedException on a stream that cannot seek, such as a
    ''' network response stream; CanSeek tells this in advance. The value is a byte offset from the
    ''' start, so after 10 bytes are read from offset 0 it is 10.
    ''' </summary>
    Friend Shared Function ResolveProcess(stream As System.IO.Stream) As Long
        Return stream.Position
    End Function
End Class

Friend NotInheritable Class ActivatorManager
    Friend Shared ReadOnly addressHandle As ActivatorManager
    ''' <summary>
    ''' Calls Dispose through the interface, so any disposable object fits; ConnectionOptions casts
    ''' an Object to IDisposable for this. Passing Nothing throws NullReferenceException. FileStack
    ''' makes the same call.
    ''' </summary>
    Friend Shared Sub ResolveProcess(value As System.IDisposable)
        value.Dispose()
    End Sub
End Class

Friend NotInheritable Class ActivatorResolver
    Friend Shared ReadOnly addressHandle As ActivatorResolver
    ''' <summary>
    ''' ToInt16 combines the two bytes at startIndex in machine order. On a little-endian machine
    ''' {&amp;H34, &amp;H12} gives &amp;H1234, which is 4660, and {&amp;HFF, &amp;HFF} gives -1.
    ''' Fewer than two bytes left from startIndex throws an ArgumentException.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Byte(), startIndex As Integer) As Short
        Return System.BitConverter.ToInt16(value, startIndex)
    End Function
End Class

Friend NotInheritable Class ActivatorService
    Friend Shared ReadOnly addressHandle As ActivatorService
    ''' <summary>
    ''' With DeleteAllContents, the folder and everything under it is removed. With
    ''' ThrowIfDirectoryNonEmpty, an IOException is raised when anything remains inside. A folder
    ''' that does not exist throws DirectoryNotFoundException, which TreeNodeList can rule out
    ''' first.
    ''' </summary>
    Friend Shared Sub ResolveProcess(fileSystem As Microsoft.VisualBasic.MyServices.FileSystemProxy, directory As String, onDirectoryNotEmpty As Microsoft.VisualBasic.FileIO.DeleteDirectoryOption)
        fileSystem.DeleteDirectory(directory, onDirectoryNotEmpty)
    End Sub
End Class

Friend NotInheritable Class ActivatorSettings
    ''' <summary>
    ''' ReadOnly fixes which Timer this field refers to, not the timer's state. Starting, stopping
    ''' or changing the Interval through it stays possible.
    ''' </summary>
    Friend Shared ReadOnly addressHandle As System.Windows.Forms.Timer
End Class

Friend NotInheritable Class ActivityDesigner
    Friend Shared ReadOnly addressHandle As ActivityDesigner
    ''' <summary>
    ''' The point (x, y) is the top-left corner of the text. No layout rectangle is given, so long
    ''' text is neither wrapped nor clipped and runs past the edge of the surface. The font and the
    ''' brush stay owned by the caller.
    ''' </summary>
    Friend Shared Sub ResolveProcess(graphics As System.Drawing.Graphics, text As String, font As System.Drawing.Font, brush As System.Drawing.Brush, x As Single, y As Single)
        graphics.DrawString(text, font, brush, x, y)
    End Sub
End Class

Friend NotInheritable Class ActivityQueue
    Friend Shared ReadOnly addressHandle As ActivityQueue
    ''' <summary>
    ''' Shows a modal message box and returns the button the user pressed, for example
    ''' DialogResult.Yes or No with YesNo buttons. ServerInfo is the same call with a default button
    ''' as well.
    ''' </summary>
    Friend Shared Function ResolveProcess(text As String, caption As String, buttons As System.Windows.Forms.MessageBoxButtons, icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
        Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
    End Function
End Class

Friend NotInheritable Class ActivitySerializer
    Friend Shared ReadOnly addressHandle As ActivitySerializer
    ' Default shortcut icon: the program's own icon resource (the one the main form uses).
    Friend Shared Function ResolveProcess() As System.Drawing.Icon
        Return My.Resources.Icon_Black
    End Function
End Class

Friend NotInheritable Class ActivityToken
    Friend Shared ReadOnly addressHandle As ActivityToken
    ''' <summary>
    ''' Eight bytes in machine order; on a little-endian machine 1 gives {1, 0, 0, 0, 0, 0, 0, 0}.
    ''' ConnectionEventArgs turns such an array back into a Long.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Long) As Byte()
        Return System.BitConverter.GetBytes(value)
    End Function
End Class

Friend NotInheritable Class AddinAttribute
    Friend Shared ReadOnly addressHandle As AddinAttribute
    ''' <summary>
    ''' Hands out the status label of a DialogDictionary form, so that code outside the form can set
    ''' its text. The label belongs to the thread that created the form, and changes to it have to
    ''' run on that thread.
    ''' </summary>
    Friend Shared Function ResolveProcess(form As DialogDictionary) As DevComponents.DotNetBar.LabelX
        Return form.Label_Status
    End Function
End Class

Friend NotInheritable Class AddinConverter
    Friend Shared ReadOnly addressHandle As AddinConverter
    ''' <summary>
    ''' emSize is in points. A family that is not installed does not throw; GDI+ substitutes a
    ''' default family. An emSize of zero or less throws ArgumentException. The Font holds a GDI+
    ''' handle and can be disposed once no control uses it.
    ''' </summary>
    Friend Shared Function ResolveProcess(familyName As String, emSize As Single) As System.Drawing.Font
        Return New System.Drawing.Font(familyName, emSize)
    End Function
End Class

Friend NotInheritable Class AddinDesigner
    Friend Shared ReadOnly addressHandle As AddinDesigner
    ' One of the two panels kept level/aligned; OutlineSettings is expected to return the other (Panel_Open).
    Friend Shared Function ResolveProcess(form As DialogDictionary) As DevComponents.DotNetBar.PanelEx
        Return form.Panel_Close
    End Function
End Class

Friend NotInheritable Class AddinLayout
    Friend Shared ReadOnly addressHandle As AddinLayout
    ''' <summary>
    ''' Each of the four components must lie from 0 to 255, or ArgumentException is thrown. For
    ''' example, (128, 255, 0, 0) is red at about half opacity. ConnectionInvoker takes only three
    ''' components and fixes alpha at 255.
    ''' </summary>
    Friend Shared Function ResolveProcess(alpha As Integer, red As Integer, green As Integer, blue As Integer) As System.Drawing.Color
        Return System.Drawing.Color.FromArgb(alpha, red, green, blue)
    End Function
End Class

Friend NotInheritable Class AddinProvider
    Friend Shared ReadOnly addressHandle As AddinProvider
    ''' <summary>
    ''' True for Nothing and for "". False for a string of only spaces such as " ", which still has
    ''' length 1.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As String) As Boolean
        Return String.IsNullOrEmpty(value)
    End Function
End Class

Friend NotInheritable Class AddinSet
    Friend Shared ReadOnly addressHandle As AddinSet
    ''' <summary>
    ''' Sets the progress mode of the program's taskbar button, such as Normal, Paused, Error or
    ''' Indeterminate. BuilderTable supplies the manager, and DriveType reports whether the platform
    ''' supports these taskbar calls at all.
    ''' </summary>
    Friend Shared Sub ResolveProcess(manager As Microsoft.WindowsAPICodePack.Taskbar.TaskbarManager, state As Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState)
        manager.SetProgressState(state)
    End Sub
End Class

Friend NotInheritable Class AddinTable
    Friend Shared ReadOnly addressHandle As AddinTable
    ' Designer property between Name and StartPosition in alphabetical order: taken as ShowIcon.
    Friend Shared Sub ResolveProcess(form As System.Windows.Forms.Form, value As Boolean)
        ' False removes the icon from the title bar; the form's Icon property keeps its value.
        form.ShowIcon = value
    End Sub
End Class

Friend NotInheritable Class AddinType
    Friend Shared ReadOnly addressHandle As AddinType
    ''' <summary>
    ''' Two bytes in machine order; on a little-endian machine &amp;H1234 gives {&amp;H34,
    ''' &amp;H12}. DirectoryResolver reads such a pair back as a UShort.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As UShort) As Byte()
        Return System.BitConverter.GetBytes(value)
    End Function
End Class

Friend NotInheritable Class AspectCollection
    Friend Shared ReadOnly addressHandle As AspectCollection
    ' Case normalisation before comparing; ToLower chosen over ToUpper.
    Friend Shared Function ResolveProcess(value As String) As String
        ' ToLower follows the current culture: under a Turkish culture "I" becomes a dotless i, so
        ' text compared after this can differ between machines. Nothing throws
        ' NullReferenceException. DeploymentManager does the same conversion.
        Return value.ToLower()
    End Function
End Class

Friend NotInheritable Class AspectQueue
    Friend Shared ReadOnly addressHandle As AspectQueue
    ''' <summary>
    ''' Sets the caption of any control; for a form it is the title bar text. Windows Forms controls
    ''' must be changed on the thread that created them, so a call from a worker thread has to be
    ''' marshalled first.
    ''' </summary>
    Friend Shared Sub ResolveProcess(control As System.Windows.Forms.Control, value As String)
        control.Text = value
    End Sub
End Class

Friend NotInheritable Class AspectTable
    Friend Shared ReadOnly addressHandle As AspectTable
    ''' <summary>
    ''' Decodes the whole array with the given encoding. The same bytes give different text under
    ''' different encodings, so the encoding that wrote them has to be used here. An array of
    ''' Nothing throws ArgumentNullException.
    ''' </summary>
    Friend Shared Function ResolveProcess(encoding As System.Text.Encoding, bytes As Byte()) As String
        Return encoding.GetString(bytes)
    End Function
End Class

Friend NotInheritable Class AssemblyCollection
    Friend Shared ReadOnly addressHandle As AssemblyCollection
    ''' <summary>
    ''' Overwrites an existing slot and cannot append, so an index equal to Count throws
    ''' ArgumentOutOfRangeException. The replaced control is neither disposed nor removed from its
    ''' parent.
    ''' </summary>
    Friend Shared Sub ResolveProcess(list As System.Collections.Generic.List(Of System.Windows.Forms.Control), index As Integer, value As System.Windows.Forms.Control)
        list(index) = value
    End Sub
End Class

Friend NotInheritable Class AssemblyEventArgs
    Friend Shared ReadOnly addressHandle As AssemblyEventArgs
    ''' <summary>
    ''' Checks a String-keyed dictionary such as the one from Form.ResolveProcess. Symbol adds
    ''' entries and ServerProvider reads them. A Nothing key throws ArgumentNullException. The
    ''' comparison is case-sensitive unless the dictionary was built with another comparer.
    ''' </summary>
    Friend Shared Function ResolveProcess(dictionary As System.Collections.Generic.Dictionary(Of String, String), key As String) As Boolean
        Return dictionary.ContainsKey(key)
    End Function
End Class

Friend NotInheritable Class AssemblyFactory
    Friend Shared ReadOnly addressHandle As AssemblyFactory
    ' The value is a name (also used as SaveFile's file name part), so the dialog's FileName.
    Friend Shared Sub ResolveProcess(dialog As System.Windows.Forms.SaveFileDialog, value As String)
        ' The dialog offers this as the proposed name. After the user confirms, FileName holds the
        ' chosen full path, which LineResolver reads.
        dialog.FileName = value
    End Sub
End Class

Friend NotInheritable Class AssemblyToken
    Friend Shared ReadOnly addressHandle As AssemblyToken
    ''' <summary>
    ''' Opens a readable stream on the response, which the caller has to close. A failed request
    ''' throws WebException. A response stream usually cannot seek, so ClientInfo's Length or
    ''' ActivatorList's Position on it can throw NotSupportedException.
    ''' </summary>
    Friend Shared Function ResolveProcess(client As System.Net.WebClient, address As String) As System.IO.Stream
        Return client.OpenRead(address)
    End Function
End Class

Friend NotInheritable Class AssistantProvider
    Friend Shared ReadOnly addressHandle As AssistantProvider
    ''' <summary>
    ''' Returns a new string and leaves value unchanged: "abc" with startIndex 1 and text "XY" gives
    ''' "aXYbc". startIndex must lie from 0 to value.Length, or ArgumentOutOfRangeException is
    ''' thrown.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As String, startIndex As Integer, text As String) As String
        Return value.Insert(startIndex, text)
    End Function
End Class

Friend NotInheritable Class AssistantScope
    Friend Shared ReadOnly addressHandle As AssistantScope
    ' Item of the package header's name list (StoreQueue's result); IList covers an array or a List.
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.IList(Of String), index As Integer) As String
        ' An index below zero or not below the count throws, so with three names only 0 to 2 are
        ' valid.
        Return list(index)
    End Function
End Class

Friend NotInheritable Class AssistantSerializer
    Friend Shared ReadOnly addressHandle As AssistantSerializer
    ''' <summary>
    ''' The pen is one unit wide and holds a GDI+ handle, so it can be disposed after drawing.
    ''' EditorStream gets a brush of the same colour from it.
    ''' </summary>
    Friend Shared Function ResolveProcess(color As System.Drawing.Color) As System.Drawing.Pen
        Return New System.Drawing.Pen(color)
    End Function
End Class

Friend NotInheritable Class Bitmap
    Friend Shared ReadOnly addressHandle As Bitmap
    ''' <summary>
    ''' ClientSize excludes the border and title bar, so the outer Size becomes larger than the
    ''' value given by their thickness.
    ''' </summary>
    Friend Shared Sub ResolveProcess(form As System.Windows.Forms.Form, value As System.Drawing.Size)
        form.ClientSize = value
    End Sub
End Class

Friend NotInheritable Class BitmapEditor
    Friend Shared ReadOnly addressHandle As BitmapEditor
    ''' <summary>
    ''' Reads back the label that ServerToken stores in the same form member.
    ''' </summary>
    Friend Shared Function ResolveProcess(form As StoreSite) As DevComponents.DotNetBar.LabelX
        Return form.TitleLabel
    End Function
End Class

Friend NotInheritable Class BitmapEventArgs
    Friend Shared ReadOnly addressHandle As BitmapEventArgs
    ''' <summary>
    ''' ToArray copies the list as it is at this moment into a new array. Images added or removed
    ''' later do not show in it, but the array holds the same Image objects, so disposing one
    ''' affects both.
    ''' </summary>
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of System.Drawing.Image)) As System.Drawing.Image()
        Return list.ToArray()
    End Function
End Class

Friend NotInheritable Class BitmapOptions
    Friend Shared ReadOnly addressHandle As BitmapOptions
    ''' <summary>
    ''' Turns one character into a string of length 1; "A"c becomes "A".
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Char) As String
        Return value.ToString()
    End Function
End Class

Friend NotInheritable Class Bookmark
    Friend Shared ReadOnly addressHandle As Bookmark
    ''' <summary>
    ''' Disposes the row object; the caller decides whether the row is still in a grid first.
    ''' </summary>
    Friend Shared Sub ResolveProcess(row As System.Windows.Forms.DataGridViewRow)
        row.Dispose()
    End Sub
End Class

Friend NotInheritable Class BookmarkCollection
    Friend Shared ReadOnly addressHandle As BookmarkCollection
    ''' <summary>
    ''' Returns a new string without count characters from startIndex: "abcdef" with 1 and 3 gives
    ''' "aef". startIndex plus count beyond the length throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As String, startIndex As Integer, count As Integer) As String
        Return value.Remove(startIndex, count)
    End Function
End Class

Friend NotInheritable Class BookmarkDesigner
    Friend Shared ReadOnly addressHandle As BookmarkDesigner
    ''' <summary>
    ''' A new empty list of Object on every call; PartitionInvoker appends to it.
    ''' </summary>
    Friend Shared Function ResolveProcess() As System.Collections.Generic.List(Of Object)
        Return New System.Collections.Generic.List(Of Object)()
    End Function
End Class

Friend NotInheritable Class BookmarkDictionary
    Friend Shared ReadOnly addressHandle As BookmarkDictionary
    ''' <summary>
    ''' Takes the interface, so both a Dictionary and the SortedDictionary from DockingPaneManager
    ''' fit. ComponentContext adds to the same kind of map, and testing here first avoids its
    ''' exception on a duplicate key.
    ''' </summary>
    Friend Shared Function ResolveProcess(dictionary As System.Collections.Generic.IDictionary(Of Integer, String), key As Integer) As Boolean
        Return dictionary.ContainsKey(key)
    End Function
End Class

Friend NotInheritable Class BookmarkEventArgs
    Friend Shared ReadOnly addressHandle As BookmarkEventArgs
    ''' <summary>
    ''' Location is relative to the parent's client area, not to the screen; (0, 0) is the parent's
    ''' top-left inner corner.
    ''' </summary>
    Friend Shared Sub ResolveProcess(control As System.Windows.Forms.Control, value As System.Drawing.Point)
        control.Location = value
    End Sub
End Class

Friend NotInheritable Class BookmarkFactory
    Friend Shared ReadOnly addressHandle As BookmarkFactory
    ' The launcher keeps running after the install (the bar value "stays"): the default cursor for IconResolver.
    Friend Shared Function ResolveProcess() As System.Windows.Forms.Cursor
        Return System.Windows.Forms.Cursors.Default
    End Function
End Class

Friend NotInheritable Class BookmarkInfo
    Friend Shared ReadOnly addressHandle As BookmarkInfo
    ''' <summary>
    ''' A new client on every call. A WebClient runs one request at a time and throws
    ''' NotSupportedException when another starts while it is busy. It is disposable. AssemblyToken
    ''' and PluginManager make requests with it.
    ''' </summary>
    Friend Shared Function ResolveProcess() As System.Net.WebClient
        Return New System.Net.WebClient()
    End Function
End Class

Friend NotInheritable Class BookmarkLoader
    ''' <summary>
    ''' ReadOnly fixes which writer this field refers to; writes through it still change the stream
    ''' beneath.
    ''' </summary>
    Friend Shared ReadOnly addressHandle As System.IO.BinaryWriter
End Class

Friend NotInheritable Class BookmarkResolver
    Friend Shared ReadOnly addressHandle As BookmarkResolver
    ''' <summary>
    ''' Works on the String-to-RegistryType map that OutlineTree creates. PackageCollection adds to
    ''' it, PageContext reads from it and ConfigLoader removes from it. Testing here first avoids
    ''' PageContext's KeyNotFoundException.
    ''' </summary>
    Friend Shared Function ResolveProcess(dictionary As System.Collections.Generic.Dictionary(Of String, RegistryType), key As String) As Boolean
        Return dictionary.ContainsKey(key)
    End Function
End Class

Friend NotInheritable Class BookmarkService
    Friend Shared ReadOnly addressHandle As BookmarkService
    ''' <summary>
    ''' Empties the image collection. Controls that show images from this list by index then find
    ''' nothing at those indices.
    ''' </summary>
    Friend Shared Sub ResolveProcess(images As System.Windows.Forms.ImageList.ImageCollection)
        images.Clear()
    End Sub
End Class

Friend NotInheritable Class BookmarkSite
    Friend Shared ReadOnly addressHandle As BookmarkSite
    ''' <summary>
    ''' Reading a row through this indexer unshares it, so the grid creates a separate object for
    ''' that row. An index out of range throws ArgumentOutOfRangeException; WindowScope gives the
    ''' count.
    ''' </summary>
    Friend Shared Function ResolveProcess(rows As System.Windows.Forms.DataGridViewRowCollection, index As Integer) As System.Windows.Forms.DataGridViewRow
        Return rows(index)
    End Function
End Class

Friend NotInheritable Class BuilderCollection
    Friend Shared ReadOnly addressHandle As BuilderCollection
    ''' <summary>
    ''' For a boxed value type this returns a boxed copy, so changes to the result do not reach the
    ''' original. Any other object comes back as the same reference, and Nothing stays Nothing.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Object) As Object
        Return System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(value)
    End Function
End Class

Friend NotInheritable Class BuilderInfo
    Friend Shared ReadOnly addressHandle As BuilderInfo
    ''' <summary>
    ''' Returns a negative number when t1 is earlier, 0 when the two are equal and a positive number
    ''' when t1 is later. Only the tick counts are compared and Kind is ignored, so a local time and
    ''' a UTC time with the same digits count as equal.
    ''' </summary>
    Friend Shared Function ResolveProcess(t1 As Date, t2 As Date) As Integer
        Return System.DateTime.Compare(t1, t2)
    End Function
End Class

Friend NotInheritable Class BuilderInvoker
    Friend Shared ReadOnly addressHandle As BuilderInvoker
    ''' <summary>
    ''' Frees the GDI+ resources behind the image, and any later use of it throws ArgumentException.
    ''' A list that still holds the image then holds an unusable object.
    ''' </summary>
    Friend Shared Sub ResolveProcess(image As System.Drawing.Image)
        image.Dispose()
    End Sub
End Class

Friend NotInheritable Class BuilderOptions
    Friend Shared ReadOnly addressHandle As BuilderOptions
    ''' <summary>
    ''' The search uses the current culture, not an ordinal comparison. It returns -1 when text is
    ''' absent and 0 when text is empty. For "a.b.c" and "." the result is 1; MethodLayout continues
    ''' such a search from a later start.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As String, text As String) As Integer
        Return value.IndexOf(text)
    End Function
End Class

Friend NotInheritable Class BuilderQueue
    ''' <summary>
    ''' ReadOnly fixes which FileStream this field refers to; its Position and contents can still
    ''' change through it.
    ''' </summary>
    Friend Shared ReadOnly addressHandle As System.IO.FileStream
End Class

Friend NotInheritable Class BuilderTable
    Friend Shared ReadOnly addressHandle As BuilderTable
    Friend Shared Function ResolveProcess() As Microsoft.WindowsAPICodePack.Taskbar.TaskbarManager
        ' Instance gives one shared manager for the process; AddinSet and ViewTable act on it.
        Return Microsoft.WindowsAPICodePack.Taskbar.TaskbarManager.Instance
    End Function
End Class

Friend NotInheritable Class Client
    Friend Shared ReadOnly addressHandle As Client
    ''' <summary>
    ''' Creating a DirectoryInfo does not touch the disk, so a missing folder gives no error here;
    ''' its Exists property reports that. Invalid path characters throw ArgumentException.
    ''' </summary>
    Friend Shared Function ResolveProcess(path As String) As System.IO.DirectoryInfo
        Return New System.IO.DirectoryInfo(path)
    End Function
End Class

Friend NotInheritable Class ClientInfo
    Friend Shared ReadOnly addressHandle As ClientInfo
    ''' <summary>
    ''' Length throws NotSupportedException on a stream that cannot seek. IconLoader makes the same
    ''' call.
    ''' </summary>
    Friend Shared Function ResolveProcess(stream As System.IO.Stream) As Long
        Return stream.Length
    End Function
End Class

Friend NotInheritable Class ClientInvoker
    Friend Shared ReadOnly addressHandle As ClientInvoker
    ''' <summary>
    ''' FileAttributes.Normal is accepted only on its own and clears the other flags, such as
    ''' read-only. A file that does not exist throws FileNotFoundException.
    ''' </summary>
    Friend Shared Sub ResolveProcess(info As System.IO.FileSystemInfo, value As System.IO.FileAttributes)
        info.Attributes = value
    End Sub
End Class

Friend NotInheritable Class ClientProvider
    Friend Shared ReadOnly addressHandle As ClientProvider
    ' Opens a stream on the package entry named by ViewAttribute's String (X360Lib stub constructor).
    Friend Shared Function ResolveProcess(package As X360Lib.FileSystems.STFS.STFSContentPackage, fileName As String) As X360Lib.FileSystems.STFS.STFSDirentStream
        Return New X360Lib.FileSystems.STFS.STFSDirentStream(package, fileName)
    End Function
End Class

Friend NotInheritable Class ClientSerializer
    Friend Shared ReadOnly addressHandle As ClientSerializer
    Friend Shared Sub ResolveProcess(cell As System.Windows.Forms.DataGridViewCell)
        cell.Dispose()
    End Sub
End Class

Friend NotInheritable Class CommandService
    Friend Shared ReadOnly addressHandle As CommandService
    ''' <summary>
    ''' Index into a list of grid rows, with the usual List bounds. Disk gives the count and
    ''' DeviceOptions clears the list.
    ''' </summary>
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of System.Windows.Forms.DataGridViewRow), index As Integer) As System.Windows.Forms.DataGridViewRow
        Return list(index)
    End Function
End Class

Friend NotInheritable Class CommandStream
    Friend Shared ReadOnly addressHandle As CommandStream
    ' CChar semantics (first character), so a longer text does not throw.
    Friend Shared Function ResolveProcess(value As String) As Char
        Return Microsoft.VisualBasic.CompilerServices.Conversions.ToChar(value)
    End Function
End Class

Friend NotInheritable Class CommandTable
    Friend Shared ReadOnly addressHandle As CommandTable
    ' Path of the file ReadServerVersion() reads its version bytes from: taken as the program's own executable.
    Friend Shared Function ResolveProcess() As String
        Return System.Windows.Forms.Application.ExecutablePath
    End Function
End Class

Friend NotInheritable Class CommandToken
    Friend Shared ReadOnly addressHandle As CommandToken
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of DevComponents.Editors.ComboItem), index As Integer) As DevComponents.Editors.ComboItem
        Return list(index)
    End Function
End Class

Friend NotInheritable Class ComponentContext
    Friend Shared ReadOnly addressHandle As ComponentContext
    ''' <summary>
    ''' Add throws ArgumentException when the key is already present, so BookmarkDictionary can
    ''' check first. In a SortedDictionary the entry takes its place by key, so adding keys 3 and
    ''' then 1 still lists 1 first through OutlineSite.
    ''' </summary>
    Friend Shared Sub ResolveProcess(dictionary As System.Collections.Generic.IDictionary(Of Integer, String), key As Integer, value As String)
        dictionary.Add(key, value)
    End Sub
End Class

Friend NotInheritable Class ComponentConverter
    Friend Shared ReadOnly addressHandle As ComponentConverter
    ''' <summary>
    ''' A Maximum below zero throws ArgumentOutOfRangeException. A new Maximum lower than the
    ''' current Value pulls Value down to it, so StreamOptions then reads the lowered number.
    ''' </summary>
    Friend Shared Sub ResolveProcess(bar As System.Windows.Forms.ProgressBar, value As Integer)
        bar.Maximum = value
    End Sub
    ' Panels (DialogDictionary.SetPanelHeight): the height.
    Friend Shared Sub ResolveProcess(control As System.Windows.Forms.Control, value As Integer)
        ' Both overloads accept a ProgressBar, since it is also a Control. The compiler picks the
        ' more specific ProgressBar overload, so passing a progress bar sets Maximum, not Height.
        control.Height = value
    End Sub
End Class

Friend NotInheritable Class ComponentEditor
    Friend Shared ReadOnly addressHandle As ComponentEditor
    ''' <summary>
    ''' Replaces the item at index and cannot append; the index must be below the Count that
    ''' DatabaseEventArgs gives.
    ''' </summary>
    Friend Shared Sub ResolveProcess(list As System.Collections.Generic.List(Of DevComponents.DotNetBar.ComboBoxItem), index As Integer, value As DevComponents.DotNetBar.ComboBoxItem)
        list(index) = value
    End Sub
End Class

Friend NotInheritable Class ComponentEventArgs
    Friend Shared ReadOnly addressHandle As ComponentEventArgs
    ' Third label created in StoreSite's designer (declaration order Title, Remaining, Percent).
    Friend Shared Sub ResolveProcess(form As StoreSite, value As DevComponents.DotNetBar.LabelX)
        form.PercentLabel = value
    End Sub
End Class

Friend NotInheritable Class ComponentFactory
    Friend Shared ReadOnly addressHandle As ComponentFactory
    ''' <summary>
    ''' Under User Account Control, an administrator running without elevation has a filtered token,
    ''' so IsInRole for Administrator returns False until the process is elevated. The principal
    ''' comes from ReferenceFactory over PcitureProvider's identity.
    ''' </summary>
    Friend Shared Function ResolveProcess(principal As System.Security.Principal.WindowsPrincipal, role As System.Security.Principal.WindowsBuiltInRole) As Boolean
        Return principal.IsInRole(role)
    End Function
End Class

Friend NotInheritable Class ComponentInfo
    Friend Shared ReadOnly addressHandle As ComponentInfo
    ''' <summary>
    ''' The returned collection is live: items added or removed through it show in the combo box at
    ''' once. OutlineScope clears it and TreeNodeDesigner counts it.
    ''' </summary>
    Friend Shared Function ResolveProcess(comboBox As System.Windows.Forms.ComboBox) As System.Windows.Forms.ComboBox.ObjectCollection
        Return comboBox.Items
    End Function
End Class

Friend NotInheritable Class ComponentInvoker
    Friend Shared ReadOnly addressHandle As ComponentInvoker
    ''' <summary>
    ''' FromImage throws for an image with an indexed pixel format; DeploymentStream can check the
    ''' format first. Drawing lands in the image itself, and the Graphics is released afterwards, as
    ''' MenuSettings does.
    ''' </summary>
    Friend Shared Function ResolveProcess(image As System.Drawing.Image) As System.Drawing.Graphics
        Return System.Drawing.Graphics.FromImage(image)
    End Function
End Class

Friend NotInheritable Class ComponentList
    ''' <summary>
    ''' ReadOnly fixes which control this field refers to; the control's properties can still be
    ''' changed through it.
    ''' </summary>
    Friend Shared ReadOnly addressHandle As System.Windows.Forms.Control
End Class

Friend NotInheritable Class ComponentSerializer
    Friend Shared ReadOnly addressHandle As ComponentSerializer
    ''' <summary>
    ''' Layout stays paused until a matching ResumeLayout, as in DeploymentInvoker. The calls nest,
    ''' so each SuspendLayout needs its own ResumeLayout before layout runs again.
    ''' </summary>
    Friend Shared Sub ResolveProcess(control As System.Windows.Forms.Control)
        control.SuspendLayout()
    End Sub
End Class

Friend NotInheritable Class ComponentStream
    Friend Shared ReadOnly addressHandle As ComponentStream
    ''' <summary>
    ''' Four bytes in machine order. On a little-endian machine {1, 0, 0, 0} is 1, and {&amp;HFF,
    ''' &amp;HFF, &amp;HFF, &amp;HFF} is 4294967295, where RegistryResolver's signed read would give
    ''' -1.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Byte(), startIndex As Integer) As UInteger
        Return System.BitConverter.ToUInt32(value, startIndex)
    End Function
End Class

Friend NotInheritable Class ConditionEditor
    Friend Shared ReadOnly addressHandle As ConditionEditor
    ''' <summary>
    ''' Nothing counts as an empty string, so Concat(Nothing, "a") gives "a". SelectionSettings and
    ''' MemorySite join three and four parts, and SolutionStack joins an array.
    ''' </summary>
    Friend Shared Function ResolveProcess(str0 As String, str1 As String) As String
        Return String.Concat(str0, str1)
    End Function
End Class

Friend NotInheritable Class ConditionFactory
    ''' <summary>
    ''' ReadOnly fixes which stream this field refers to, not its Position or contents.
    ''' </summary>
    Friend Shared ReadOnly addressHandle As System.IO.Stream
End Class

Friend NotInheritable Class ConditionInvoker
    Friend Shared ReadOnly addressHandle As ConditionInvoker
    Friend Shared Sub ResolveProcess(stream As X360Lib.FileSystems.STFS.STFSDirentStream)
        stream.Close()
    End Sub
End Class

Friend NotInheritable Class ConditionOptions
    Friend Shared ReadOnly addressHandle As ConditionOptions
    Friend Shared Function ResolveProcess(info As System.Diagnostics.FileVersionInfo) As String
        Return info.ProductVersion
    End Function
End Class

Friend NotInheritable Class ConditionStream
    Friend Shared ReadOnly addressHandle As ConditionStream
    ''' <summary>
    ''' Uses the current culture, so 1.5 becomes "1.5" under English and "1,5" under German; text
    ''' meant to be parsed elsewhere depends on that.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Double) As String
        Return value.ToString()
    End Function
End Class

Friend NotInheritable Class ConfigAttribute
    Friend Shared ReadOnly addressHandle As ConfigAttribute
    ' X of the logo rectangle (EmulatorQueue is expected to be its Width; the text goes right of the logo).
    Friend Shared Function ResolveProcess(rect As System.Drawing.Rectangle) As Integer
        Return rect.X
    End Function
End Class

Friend NotInheritable Class ConfigCollection
    Friend Shared ReadOnly addressHandle As ConfigCollection
    ''' <summary>
    ''' The key length must be legal for the algorithm, or CryptographicException is thrown; for
    ''' Rijndael that is 16, 24 or 32 bytes. Setting Key also sets KeySize to its length in bits. A
    ''' later KeySize assignment through EmulatorDesigner discards this key again.
    ''' </summary>
    Friend Shared Sub ResolveProcess(algorithm As System.Security.Cryptography.SymmetricAlgorithm, value As Byte())
        algorithm.Key = value
    End Sub
End Class

Friend NotInheritable Class ConfigFactory
    Friend Shared ReadOnly addressHandle As ConfigFactory
    ''' <summary>
    ''' Read may return fewer than count bytes even before the end, and returns 0 only at the end. A
    ''' full read therefore needs a loop that adds up the returned counts. GroupLoader and
    ''' VectorStream make the same call.
    ''' </summary>
    Friend Shared Function ResolveProcess(stream As System.IO.Stream, buffer As Byte(), offset As Integer, count As Integer) As Integer
        Return stream.Read(buffer, offset, count)
    End Function
End Class

Friend NotInheritable Class ConfigLoader
    Friend Shared ReadOnly addressHandle As ConfigLoader
    ''' <summary>
    ''' Returns False when the key is absent instead of throwing, so removing the same key twice is
    ''' harmless.
    ''' </summary>
    Friend Shared Function ResolveProcess(dictionary As System.Collections.Generic.Dictionary(Of String, RegistryType), key As String) As Boolean
        Return dictionary.Remove(key)
    End Function
End Class

Friend NotInheritable Class ConfigResolver
    Friend Shared ReadOnly addressHandle As ConfigResolver
    ''' <summary>
    ''' Pushes the padded last block through the transform. A second call on the same stream throws
    ''' NotSupportedException.
    ''' </summary>
    Friend Shared Sub ResolveProcess(stream As System.Security.Cryptography.CryptoStream)
        stream.FlushFinalBlock()
    End Sub
End Class

Friend NotInheritable Class ConfigSerializer
    Friend Shared ReadOnly addressHandle As ConfigSerializer
    ''' <summary>
    ''' (x, y) is the top-left corner, so width 10 and height 5 cover columns x to x+9 and rows y to
    ''' y+4. A zero or negative size fills nothing. ImageLoader takes the same area as a Rectangle.
    ''' </summary>
    Friend Shared Sub ResolveProcess(graphics As System.Drawing.Graphics, brush As System.Drawing.Brush, x As Integer, y As Integer, width As Integer, height As Integer)
        graphics.FillRectangle(brush, x, y, width, height)
    End Sub
End Class

Friend NotInheritable Class ConfigService
    Friend Shared ReadOnly addressHandle As ConfigService
    ''' <summary>
    ''' On a form shown with ShowDialog, setting any value other than None closes it, and
    ''' ActivatorDesigner's ShowDialog returns that value.
    ''' </summary>
    Friend Shared Sub ResolveProcess(form As System.Windows.Forms.Form, value As System.Windows.Forms.DialogResult)
        form.DialogResult = value
    End Sub
End Class

Friend NotInheritable Class ConfigSite
    Friend Shared ReadOnly addressHandle As ConfigSite
    ''' <summary>
    ''' Halves go to the even neighbour: 0.5 gives 0, 1.5 gives 2 and 2.5 gives 2. ContextConverter
    ''' turns Integer input into a Double for it.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Double) As Double
        Return System.Math.Round(value)
    End Function
End Class

Friend NotInheritable Class ConnectionEventArgs
    Friend Shared ReadOnly addressHandle As ConnectionEventArgs
    ''' <summary>
    ''' Eight bytes in machine order, read from startIndex; fewer than eight left throws an
    ''' ArgumentException. ActivityToken produces the matching array.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Byte(), startIndex As Integer) As Long
        Return System.BitConverter.ToInt64(value, startIndex)
    End Function
End Class

Friend NotInheritable Class ConnectionInvoker
    Friend Shared ReadOnly addressHandle As ConnectionInvoker
    ''' <summary>
    ''' Alpha is fixed at 255, so the colour is opaque. Each component must lie from 0 to 255.
    ''' </summary>
    Friend Shared Function ResolveProcess(red As Integer, green As Integer, blue As Integer) As System.Drawing.Color
        Return System.Drawing.Color.FromArgb(red, green, blue)
    End Function
End Class

Friend NotInheritable Class ConnectionOptions
    Friend Shared ReadOnly addressHandle As ConnectionOptions
    ''' <summary>
    ''' Throws InvalidCastException when the object does not implement IDisposable. Nothing passes
    ''' through as Nothing, and ActivatorManager then throws on it.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Object) As System.IDisposable
        Return DirectCast(value, System.IDisposable)
    End Function
End Class

Friend NotInheritable Class ConnectionScope
    Friend Shared ReadOnly addressHandle As ConnectionScope
    ''' <summary>
    ''' GDI+ may read from the stream for as long as the image lives, so the stream has to stay open
    ''' until the image is disposed. NodeTable and ProjectEditor make a copy that no longer needs
    ''' it. Data that is not an image throws ArgumentException.
    ''' </summary>
    Friend Shared Function ResolveProcess(stream As System.IO.Stream) As System.Drawing.Image
        Return System.Drawing.Image.FromStream(stream)
    End Function
End Class

Friend NotInheritable Class Context
    Friend Shared ReadOnly addressHandle As Context
    ' The argument is the element count (IL newarr length), so the upper bound is count - 1.
    Friend Shared Function ResolveProcess(count As Integer) As Char()
        Return New Char(count - 1) {}
    End Function
End Class

Friend NotInheritable Class ContextConverter
    Friend Shared ReadOnly addressHandle As ContextConverter
    ' Integer to Double ahead of the rounding call (ConfigSite); Convert.ToDouble chosen.
    Friend Shared Function ResolveProcess(value As Integer) As Double
        Return System.Convert.ToDouble(value)
    End Function
End Class

Friend NotInheritable Class ContextDictionary
    Friend Shared ReadOnly addressHandle As ContextDictionary
    ''' <summary>
    ''' Shows or hides the minimize button; it has no effect while the form's ControlBox is False.
    ''' </summary>
    Friend Shared Sub ResolveProcess(window As System.Windows.Forms.Form, value As Boolean)
        window.MinimizeBox = value
    End Sub
End Class

Friend NotInheritable Class ContextEventArgs
    Friend Shared ReadOnly addressHandle As ContextEventArgs
    ''' <summary>
    ''' Each call creates a new bar. Domain stores one in a StoreSite form, and File reads it back.
    ''' </summary>
    Friend Shared Function ResolveProcess() As DevComponents.DotNetBar.Controls.ProgressBarX
        Return New DevComponents.DotNetBar.Controls.ProgressBarX()
    End Function
End Class

Friend NotInheritable Class ContextLayout
    Friend Shared ReadOnly addressHandle As ContextLayout
    ''' <summary>
    ''' Interval is in milliseconds and must be at least 1, or ArgumentOutOfRangeException is
    ''' thrown. A Windows Forms timer ticks on the UI thread, so a busy UI thread delays the ticks.
    ''' </summary>
    Friend Shared Sub ResolveProcess(timer As System.Windows.Forms.Timer, interval As Integer)
        timer.Interval = interval
    End Sub
End Class

Friend NotInheritable Class ContextResolver
    Friend Shared ReadOnly addressHandle As ContextResolver
    ''' <summary>
    ''' Also creates any missing parent folders, and does not throw when the folder already exists,
    ''' so calling it before each write is harmless.
    ''' </summary>
    Friend Shared Sub ResolveProcess(fileSystem As Microsoft.VisualBasic.MyServices.FileSystemProxy, directory As String)
        fileSystem.CreateDirectory(directory)
    End Sub
End Class

Friend NotInheritable Class ContextStream
    Friend Shared ReadOnly addressHandle As ContextStream
    ''' <summary>
    ''' Counts the exceptions that DomainCollection gathers. PcitureCollection resets the list and
    ''' LineEventArgs copies it.
    ''' </summary>
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of System.Exception)) As Integer
        Return list.Count
    End Function
End Class

Friend NotInheritable Class Control
    Friend Shared ReadOnly addressHandle As Control
    ''' <summary>
    ''' Width of a Size; EditorOptions reads the Height of the same structure.
    ''' </summary>
    Friend Shared Function ResolveProcess(size As System.Drawing.Size) As Integer
        Return size.Width
    End Function
End Class

Friend NotInheritable Class ControlCollection
    Friend Shared ReadOnly addressHandle As ControlCollection
    ''' <summary>
    ''' A BinaryReader built with the one-argument constructor, as DatabaseSerializer does, closes
    ''' the stream it wraps when disposed.
    ''' </summary>
    Friend Shared Sub ResolveProcess(reader As System.IO.BinaryReader)
        reader.Dispose()
    End Sub
End Class

Friend NotInheritable Class ControlContext
    Friend Shared ReadOnly addressHandle As ControlContext
    ''' <summary>
    ''' SharpZipLib streams own their base stream by default, so closing this also closes the stream
    ''' given to StreamLoader.
    ''' </summary>
    Friend Shared Sub ResolveProcess(gzipStream As ICSharpCode.SharpZipLib.GZip.GZipInputStream)
        gzipStream.Close()
    End Sub
End Class

Friend NotInheritable Class ControlService
    Friend Shared ReadOnly addressHandle As ControlService
    ' Designer BackColor of the StoreSite labels and bar (EditorContext sets it).
    Friend Shared Function ResolveProcess() As System.Drawing.Color
        Return System.Drawing.Color.Transparent
    End Function
End Class

Friend NotInheritable Class ControlSite
    Friend Shared ReadOnly addressHandle As ControlSite
    ' Inverse of the Base64 decode in DecryptText and DecodeText: EncryptText ends with it.
    Friend Shared Function ResolveProcess(data As Byte()) As String
        ' Four output characters per three input bytes: {1, 2, 3} becomes "AQID", and four bytes
        ' become eight characters ending in "==". An empty array gives "". SymbolQueue decodes the
        ' text again.
        Return System.Convert.ToBase64String(data)
    End Function
End Class

Friend NotInheritable Class Database
    Friend Shared ReadOnly addressHandle As Database
    ''' <summary>
    ''' The parameter also accepts My.Computer from Project, since Computer derives from
    ''' ServerComputer. DiskSettings continues from the returned proxy to SpecialDirectories.
    ''' </summary>
    Friend Shared Function ResolveProcess(computer As Microsoft.VisualBasic.Devices.ServerComputer) As Microsoft.VisualBasic.MyServices.FileSystemProxy
        Return computer.FileSystem
    End Function
End Class

Friend NotInheritable Class DatabaseContext
    Friend Shared ReadOnly addressHandle As DatabaseContext
    ''' <summary>
    ''' The stream wraps the given array and cannot grow past it, so writing beyond its end throws
    ''' NotSupportedException, and writes change the caller's array.
    ''' </summary>
    Friend Shared Function ResolveProcess(data As Byte()) As System.IO.MemoryStream
        Return New System.IO.MemoryStream(data)
    End Function
End Class

Friend NotInheritable Class DatabaseEventArgs
    Friend Shared ReadOnly addressHandle As DatabaseEventArgs
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of DevComponents.DotNetBar.ComboBoxItem)) As Integer
        Return list.Count
    End Function
End Class

Friend NotInheritable Class DatabaseSerializer
    Friend Shared ReadOnly addressHandle As DatabaseSerializer
    ''' <summary>
    ''' Strings read through this reader are decoded as UTF-8 unless another encoding is given.
    ''' Closing it through ControlCollection or TextFileOptions also closes the stream.
    ''' </summary>
    Friend Shared Function ResolveProcess(stream As System.IO.Stream) As System.IO.BinaryReader
        Return New System.IO.BinaryReader(stream)
    End Function
End Class

Friend NotInheritable Class DatabaseStream
    Friend Shared ReadOnly addressHandle As DatabaseStream
    ''' <summary>
    ''' The brush holds a GDI+ handle and can be disposed after use; ConfigSerializer and
    ''' ImageLoader fill areas with it.
    ''' </summary>
    Friend Shared Function ResolveProcess(color As System.Drawing.Color) As System.Drawing.SolidBrush
        Return New System.Drawing.SolidBrush(color)
    End Function
End Class

Friend NotInheritable Class DeploymentContext
    Friend Shared ReadOnly addressHandle As DeploymentContext
    ''' <summary>
    ''' Name identifies a control in code, for example as a key in its parent's Controls collection,
    ''' and is never shown on screen. ResolveProcess below does the same for a form.
    ''' </summary>
    Friend Shared Sub ReplaceDisk(target As System.Windows.Forms.Control, name As String)
        target.Name = name
    End Sub
    ''' <summary>
    ''' Overload for forms; both members assign the same Name property.
    ''' </summary>
    Friend Shared Sub ResolveProcess(window As System.Windows.Forms.Form, name As String)
        window.Name = name
    End Sub
End Class

Friend NotInheritable Class DeploymentConverter
    Friend Shared ReadOnly addressHandle As DeploymentConverter
    ''' <summary>
    ''' Returns the wrapped stream itself, so ActivatorList and ClientInfo can report Position and
    ''' Length on it.
    ''' </summary>
    Friend Shared Function ResolveProcess(reader As System.IO.BinaryReader) As System.IO.Stream
        Return reader.BaseStream
    End Function
End Class

Friend NotInheritable Class DeploymentDictionary
    Friend Shared ReadOnly addressHandle As DeploymentDictionary
    ''' <summary>
    ''' The network object; VectorScope reads IsAvailable from it.
    ''' </summary>
    Friend Shared Function ResolveProcess(computer As Microsoft.VisualBasic.Devices.ServerComputer) As Microsoft.VisualBasic.Devices.Network
        Return computer.Network
    End Function
End Class

Friend NotInheritable Class DeploymentInvoker
    Friend Shared ReadOnly addressHandle As DeploymentInvoker
    ' Last line of StoreSite's designer, closing its SuspendLayout: ResumeLayout.
    Friend Shared Sub ResolveProcess(window As System.Windows.Forms.Form, performLayout As Boolean)
        window.ResumeLayout(performLayout)
    End Sub
End Class

Friend NotInheritable Class DeploymentManager
    Friend Shared ReadOnly addressHandle As DeploymentManager
    ''' <summary>
    ''' The same culture-dependent lowering as in AspectCollection; Nothing throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function ResolveProcess(text As String) As String
        Return text.ToLower()
    End Function
End Class

Friend NotInheritable Class DeploymentStack
    Friend Shared ReadOnly addressHandle As DeploymentStack
    ''' <summary>
    ''' Levels run from 0, stored without compression, to 9, the smallest output. FileAttribute
    ''' creates the stream and DirectorySet finishes it.
    ''' </summary>
    Friend Shared Sub ResolveProcess(gzipStream As ICSharpCode.SharpZipLib.GZip.GZipOutputStream, level As Integer)
        gzipStream.SetLevel(level)
    End Sub
End Class

Friend NotInheritable Class DeploymentStream
    Friend Shared ReadOnly addressHandle As DeploymentStream
    ''' <summary>
    ''' Indexed formats such as Format8bppIndexed make ComponentInvoker's Graphics.FromImage throw.
    ''' A copy made through NodeTable has 32 bits per pixel and accepts it.
    ''' </summary>
    Friend Shared Function ResolveProcess(image As System.Drawing.Image) As System.Drawing.Imaging.PixelFormat
        Return image.PixelFormat
    End Function
End Class

Friend NotInheritable Class Device
    Friend Shared ReadOnly addressHandle As Device
    ''' <summary>
    ''' The parameter reaches a ParameterizedThreadStart such as the one passed to DiskTree; a
    ''' thread built with a plain ThreadStart throws InvalidOperationException here. Starting the
    ''' same thread a second time throws ThreadStateException.
    ''' </summary>
    Friend Shared Sub ResolveProcess(thread As System.Threading.Thread, parameter As Object)
        thread.Start(parameter)
    End Sub
End Class

Friend NotInheritable Class DeviceDictionary
    Friend Shared ReadOnly addressHandle As DeviceDictionary
    ''' <summary>
    ''' Removes count bytes from index and moves the rest down: a list of 10 with RemoveRange(0, 4)
    ''' keeps 6 bytes, and the old index 4 is now at 0. An index plus count beyond Count throws
    ''' ArgumentException.
    ''' </summary>
    Friend Shared Sub ResolveProcess(list As System.Collections.Generic.List(Of Byte), index As Integer, count As Integer)
        list.RemoveRange(index, count)
    End Sub
End Class

Friend NotInheritable Class DeviceEventArgs
    Friend Shared ReadOnly addressHandle As DeviceEventArgs
    ' Form flag set before the download; Enabled chosen (the value there is True, harmless).
    Friend Shared Sub ResolveProcess(window As System.Windows.Forms.Form, value As Boolean)
        window.Enabled = value
    End Sub
End Class

Friend NotInheritable Class DeviceFactory
    Friend Shared ReadOnly addressHandle As DeviceFactory
    ''' <summary>
    ''' A new dialog on every call. OverwritePrompt is True by default, so choosing an existing file
    ''' asks before FileName is returned. The dialog is disposable.
    ''' </summary>
    Friend Shared Function ResolveProcess() As System.Windows.Forms.SaveFileDialog
        Return New System.Windows.Forms.SaveFileDialog()
    End Function
End Class

Friend NotInheritable Class DeviceLoader
    Friend Shared ReadOnly addressHandle As DeviceLoader
    ''' <summary>
    ''' The timer is off until StreamStack starts it, and its Interval is 100 ms until ContextLayout
    ''' changes it. StreamQueue attaches the Tick handler and TextFileConverter stops it.
    ''' </summary>
    Friend Shared Function ResolveProcess() As System.Windows.Forms.Timer
        Return New System.Windows.Forms.Timer()
    End Function
End Class

Friend NotInheritable Class DeviceOptions
    Friend Shared ReadOnly addressHandle As DeviceOptions
    ''' <summary>
    ''' Empties the row list; the rows are neither disposed nor taken out of any grid.
    ''' </summary>
    Friend Shared Sub ResolveProcess(list As System.Collections.Generic.List(Of System.Windows.Forms.DataGridViewRow))
        list.Clear()
    End Sub
End Class

Friend NotInheritable Class DeviceSite
    Friend Shared ReadOnly addressHandle As DeviceSite
    Friend Shared Sub ResolveProcess(list As System.Collections.Generic.List(Of DevComponents.Editors.ComboItem))
        list.Clear()
    End Sub
End Class

Friend NotInheritable Class DialogEditor
    Friend Shared ReadOnly addressHandle As DialogEditor
    ''' <summary>
    ''' Clear releases the algorithm and zeroes its key and IV. Any use of the object afterwards
    ''' throws ObjectDisposedException.
    ''' </summary>
    Friend Shared Sub ResolveProcess(algorithm As System.Security.Cryptography.SymmetricAlgorithm)
        algorithm.Clear()
    End Sub
End Class

Friend NotInheritable Class DialogResolver
    Friend Shared ReadOnly addressHandle As DialogResolver
    ''' <summary>
    ''' Top edge of a rectangle. ConfigAttribute gives X and EmulatorQueue gives Width.
    ''' </summary>
    Friend Shared Function ResolveProcess(rectangle As System.Drawing.Rectangle) As Integer
        Return rectangle.Y
    End Function
End Class

Friend NotInheritable Class DialogScope
    Friend Shared ReadOnly addressHandle As DialogScope
    ''' <summary>
    ''' Gives "True" or "False" under every culture.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Boolean) As String
        Return value.ToString()
    End Function
End Class

Friend NotInheritable Class DirectoryAttribute
    Friend Shared ReadOnly addressHandle As DirectoryAttribute
    ''' <summary>
    ''' Pads on the left up to totalWidth: "7" with 3 and "0"c gives "007". A string that already
    ''' reaches totalWidth comes back unchanged; a negative totalWidth throws
    ''' ArgumentOutOfRangeException. XmlFileSettings pads on the right.
    ''' </summary>
    Friend Shared Function ResolveProcess(text As String, totalWidth As Integer, paddingChar As Char) As String
        Return text.PadLeft(totalWidth, paddingChar)
    End Function
End Class

Friend NotInheritable Class DirectoryResolver
    Friend Shared ReadOnly addressHandle As DirectoryResolver
    ''' <summary>
    ''' Two bytes in machine order. On a little-endian machine {&amp;HFF, &amp;HFF} gives 65535,
    ''' where ActivatorResolver's Short read gives -1.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Byte(), startIndex As Integer) As UShort
        Return System.BitConverter.ToUInt16(value, startIndex)
    End Function
End Class

Friend NotInheritable Class DirectorySet
    Friend Shared ReadOnly addressHandle As DirectorySet
    ' Finish writes the gzip trailer and leaves outputStream open (Close would give the same bytes).
    Friend Shared Sub ResolveProcess(gzipStream As ICSharpCode.SharpZipLib.GZip.GZipOutputStream)
        gzipStream.Finish()
    End Sub
End Class

Friend NotInheritable Class Disk
    Friend Shared ReadOnly addressHandle As Disk
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of System.Windows.Forms.DataGridViewRow)) As Integer
        Return list.Count
    End Function
End Class

Friend NotInheritable Class DiskLoader
    Friend Shared ReadOnly addressHandle As DiskLoader
    ' Default log folder: the temp folder chosen among the special directories.
    Friend Shared Function ResolveProcess(directories As Microsoft.VisualBasic.MyServices.SpecialDirectoriesProxy) As String
        Return directories.Temp
    End Function
End Class

Friend NotInheritable Class DiskSettings
    Friend Shared ReadOnly addressHandle As DiskSettings
    ''' <summary>
    ''' Together with Database and DiskLoader this builds the chain from a ServerComputer through
    ''' FileSystem and SpecialDirectories to Temp.
    ''' </summary>
    Friend Shared Function ResolveProcess(fileSystem As Microsoft.VisualBasic.MyServices.FileSystemProxy) As Microsoft.VisualBasic.MyServices.SpecialDirectoriesProxy
        Return fileSystem.SpecialDirectories
    End Function
End Class

Friend NotInheritable Class DiskTree
    Friend Shared ReadOnly addressHandle As DiskTree
    ''' <summary>
    ''' The thread is created but not started; Device starts it. A new thread is a foreground
    ''' thread, so the process keeps running until it ends unless IsBackground is set to True before
    ''' the start.
    ''' </summary>
    Friend Shared Function ResolveProcess(start As System.Threading.ParameterizedThreadStart) As System.Threading.Thread
        Return New System.Threading.Thread(start)
    End Function
End Class

Friend NotInheritable Class DockingPaneConverter
    Friend Shared ReadOnly addressHandle As DockingPaneConverter
    ''' <summary>
    ''' Integer text under the current culture, so -5 uses that culture's negative sign.
    ''' ProjectSerializer adds a format string.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Integer) As String
        Return value.ToString()
    End Function
End Class

Friend NotInheritable Class DockingPaneFactory
    Friend Shared ReadOnly addressHandle As DockingPaneFactory
    ''' <summary>
    ''' A control that already has a parent moves: it leaves the old parent's collection first.
    ''' Later-added controls go to the end of the collection, which is the back of the z-order.
    ''' </summary>
    Friend Shared Sub ResolveProcess(controls As System.Windows.Forms.Control.ControlCollection, item As System.Windows.Forms.Control)
        controls.Add(item)
    End Sub
End Class

Friend NotInheritable Class DockingPaneManager
    Friend Shared ReadOnly addressHandle As DockingPaneManager
    ''' <summary>
    ''' Keys come out in ascending order whatever order they were added in. OutlineSite exposes the
    ''' values in that order, and PackageOptions takes the text from one entry.
    ''' </summary>
    Friend Shared Function ResolveProcess() As System.Collections.Generic.SortedDictionary(Of Integer, String)
        Return New System.Collections.Generic.SortedDictionary(Of Integer, String)()
    End Function
End Class

Friend NotInheritable Class DockingPaneSerializer
    Friend Shared ReadOnly addressHandle As DockingPaneSerializer
    ''' <summary>
    ''' Returns the part after the last separator: "C:\a\b.txt" gives "b.txt", and a path that ends
    ''' in a separator gives "". Invalid path characters throw ArgumentException.
    ''' </summary>
    Friend Shared Function ResolveProcess(path As String) As String
        Return System.IO.Path.GetFileName(path)
    End Function
End Class

Friend NotInheritable Class Domain
    Friend Shared ReadOnly addressHandle As Domain
    ''' <summary>
    ''' Stores the bar in the form's ProgressBar member; File.ResolveProcess reads the same member
    ''' back.
    ''' </summary>
    Friend Shared Sub ResolveProcess(window As StoreSite, progressBar As DevComponents.DotNetBar.Controls.ProgressBarX)
        window.ProgressBar = progressBar
    End Sub
End Class

Friend NotInheritable Class DomainAttribute
    Friend Shared ReadOnly addressHandle As DomainAttribute
    ' Callers delete the returned path right away (FileEditor.DeleteFile), so it is a created temp file.
    Friend Shared Function ResolveProcess() As String
        ' GetTempFileName creates an empty .tmp file on disk and returns its full path. With 65535
        ' such files already in the temp folder, it throws IOException.
        Return System.IO.Path.GetTempFileName()
    End Function
End Class

Friend NotInheritable Class DomainCollection
    Friend Shared ReadOnly addressHandle As DomainCollection
    ''' <summary>
    ''' Appends to the exception list that ContextStream counts, LineEventArgs copies and
    ''' PcitureCollection clears.
    ''' </summary>
    Friend Shared Sub ResolveProcess(list As System.Collections.Generic.List(Of System.Exception), item As System.Exception)
        list.Add(item)
    End Sub
End Class

Friend NotInheritable Class DomainEditor
    Friend Shared ReadOnly addressHandle As DomainEditor
    ''' <summary>
    ''' The reader starts at the beginning of the string; RegistryStack reads it line by line until
    ''' ReadLine returns Nothing.
    ''' </summary>
    Friend Shared Function ResolveProcess(text As String) As System.IO.StringReader
        Return New System.IO.StringReader(text)
    End Function
End Class

Friend NotInheritable Class DomainEventArgs
    Friend Shared ReadOnly addressHandle As DomainEventArgs
    ' Package header (title id and title names are read from it by ProjectSite / StoreQueue); stub member.
    Friend Shared Function ResolveProcess(package As X360Lib.FileSystems.STFS.STFSContentPackage) As X360Lib.FileSystems.STFS.STFSHeader
        Return package.Header
    End Function
End Class

Friend NotInheritable Class DomainHelper
    Friend Shared ReadOnly addressHandle As DomainHelper
    ''' <summary>
    ''' Copies the strings into a new array, so later changes to the list do not reach it.
    ''' </summary>
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of String)) As String()
        Return list.ToArray()
    End Function
End Class

Friend NotInheritable Class DomainInfo
    Friend Shared ReadOnly addressHandle As DomainInfo
    ''' <summary>
    ''' Truncates or extends the stream; a Position past the new end moves to the end. A stream that
    ''' cannot both seek and write throws NotSupportedException.
    ''' </summary>
    Friend Shared Sub ResolveProcess(stream As System.IO.Stream, length As Long)
        stream.SetLength(length)
    End Sub
End Class

Friend NotInheritable Class DomainInvoker
    Friend Shared ReadOnly addressHandle As DomainInvoker
    ''' <summary>
    ''' Nothing throws NullReferenceException, while an empty array gives 0.
    ''' </summary>
    Friend Shared Function ResolveProcess(items As String()) As Integer
        Return items.Length
    End Function
End Class

Friend NotInheritable Class DomainSite
    Friend Shared ReadOnly addressHandle As DomainSite
    ''' <summary>
    ''' Works on any ContainerControl, forms included. Together with TemplateResolver's
    ''' AutoScaleDimensions, it sets how the layout scales to the current font or DPI.
    ''' </summary>
    Friend Shared Sub ResolveProcess(window As System.Windows.Forms.ContainerControl, value As System.Windows.Forms.AutoScaleMode)
        window.AutoScaleMode = value
    End Sub
End Class

Friend NotInheritable Class DomainStack
    ''' <summary>
    ''' ReadOnly stops the field from pointing to another list, not the list from changing; Add and
    ''' Clear through it remain allowed.
    ''' </summary>
    Friend Shared ReadOnly addressHandle As System.Collections.Generic.List(Of System.Windows.Forms.DataGridViewRow)
End Class

Friend NotInheritable Class DriveEventArgs
    Friend Shared ReadOnly addressHandle As DriveEventArgs
    ''' <summary>
    ''' Returns the number of bytes placed in buffer from index on, which can be less than count; 0
    ''' means the stream has ended. EmulatorService's ReadBytes returns a shorter array instead.
    ''' </summary>
    Friend Shared Function ResolveProcess(reader As System.IO.BinaryReader, buffer As Byte(), index As Integer, count As Integer) As Integer
        Return reader.Read(buffer, index, count)
    End Function
End Class

Friend NotInheritable Class DriveManager
    Friend Shared ReadOnly addressHandle As DriveManager
    ''' <summary>
    ''' Y of a point; OutlineContext gives X.
    ''' </summary>
    Friend Shared Function ResolveProcess(point As System.Drawing.Point) As Integer
        Return point.Y
    End Function
End Class

Friend NotInheritable Class DriveSerializer
    Friend Shared ReadOnly addressHandle As DriveSerializer
    ''' <summary>
    ''' The two overloads are chosen by the argument's type and return the BackgroundStyle of a
    ''' label or of a progress bar. MemoryLoader sets the CornerType of the returned style.
    ''' </summary>
    Friend Shared Function ResolveProcess(label As DevComponents.DotNetBar.LabelX) As DevComponents.DotNetBar.ElementStyle
        Return label.BackgroundStyle
    End Function
    Friend Shared Function ResolveProcess(progressBar As DevComponents.DotNetBar.Controls.ProgressBarX) As DevComponents.DotNetBar.ElementStyle
        Return progressBar.BackgroundStyle
    End Function
End Class

Friend NotInheritable Class DriveType
    Friend Shared ReadOnly addressHandle As DriveType
    ''' <summary>
    ''' True only where the taskbar supports progress and overlay features. Checking it before
    ''' BuilderTable, AddinSet or ViewTable keeps those calls away from systems without them.
    ''' </summary>
    Friend Shared Function ResolveProcess() As Boolean
        Return Microsoft.WindowsAPICodePack.Taskbar.TaskbarManager.IsPlatformSupported
    End Function
End Class

Friend NotInheritable Class EditorAttribute
    Friend Shared ReadOnly addressHandle As EditorAttribute
    ''' <summary>
    ''' Parses value in base fromBase: "ff" with 16 gives 255 and "101" with 2 gives 5. fromBase
    ''' must be 2, 8, 10 or 16, or ArgumentException is thrown. "100" with 16 is 256 and throws
    ''' OverflowException.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As String, fromBase As Integer) As Byte
        Return System.Convert.ToByte(value, fromBase)
    End Function
End Class

Friend NotInheritable Class EditorContext
    Friend Shared ReadOnly addressHandle As EditorContext
    ''' <summary>
    ''' A control whose style does not allow transparent back colours throws ArgumentException for
    ''' Color.Transparent, the value ControlService returns.
    ''' </summary>
    Friend Shared Sub ResolveProcess(target As System.Windows.Forms.Control, color As System.Drawing.Color)
        target.BackColor = color
    End Sub
End Class

Friend NotInheritable Class EditorLoader
    Friend Shared ReadOnly addressHandle As EditorLoader
    ''' <summary>
    ''' The Process object of this program; PartitionToken reads its Id. The object holds a handle
    ''' and can be disposed once read.
    ''' </summary>
    Friend Shared Function ResolveProcess() As System.Diagnostics.Process
        Return System.Diagnostics.Process.GetCurrentProcess()
    End Function
End Class

Friend NotInheritable Class EditorOptions
    Friend Shared ReadOnly addressHandle As EditorOptions
    ''' <summary>
    ''' Height of a Size; Control gives the Width.
    ''' </summary>
    Friend Shared Function ResolveProcess(size As System.Drawing.Size) As Integer
        Return size.Height
    End Function
End Class

Friend NotInheritable Class EditorQueue
    Friend Shared ReadOnly addressHandle As EditorQueue
    ''' <summary>
    ''' Returns a new array whose length depends on the algorithm: 16 bytes for MD5, 20 for SHA-1
    ''' and 32 for SHA-256. XmlFileTree can show it as hex pairs with dashes.
    ''' </summary>
    Friend Shared Function ResolveProcess(algorithm As System.Security.Cryptography.HashAlgorithm, data As Byte()) As Byte()
        Return algorithm.ComputeHash(data)
    End Function
End Class

Friend NotInheritable Class EditorSerializer
    Friend Shared ReadOnly addressHandle As EditorSerializer
    ''' <summary>
    ''' Stores the label in the form's RemainingLabel; SymbolService reads it back.
    ''' </summary>
    Friend Shared Sub ResolveProcess(window As StoreSite, label As DevComponents.DotNetBar.LabelX)
        window.RemainingLabel = label
    End Sub
End Class

Friend NotInheritable Class EditorStream
    Friend Shared ReadOnly addressHandle As EditorStream
    ''' <summary>
    ''' For a pen made from a colour, as AssistantSerializer makes, this is a solid brush of that
    ''' colour, which ImageLoader fills with.
    ''' </summary>
    Friend Shared Function ResolveProcess(pen As System.Drawing.Pen) As System.Drawing.Brush
        Return pen.Brush
    End Function
End Class

''' <summary>
''' Every class in this namespace follows the same pattern. It cannot be inherited and has no
''' instance members. With no constructor declared, the compiler supplies a public parameterless
''' one, so New works anywhere the Friend class is visible. Because nothing can derive from the
''' class, Protected Friend grants no more access than Friend.
''' </summary>
Friend NotInheritable Class EditorTable

    ''' <summary>
    ''' Only a field initializer or a Shared Sub New of this same class can assign a Shared
    ''' ReadOnly field. None of these fields has an initializer, so without such a constructor
    ''' the field stays Nothing. A read then returns Nothing instead of throwing, so callers
    ''' must check before dereferencing it.
    ''' </summary>
    Protected Friend Shared ReadOnly addressHandle As EditorTable
End Class

Friend NotInheritable Class EditorTree

    Friend Shared ReadOnly addressHandle As EditorTree
    ''' <summary>
    ''' A new empty list on every call. StubConverter adds images to it and BitmapEventArgs copies
    ''' it into an array.
    ''' </summary>
    Friend Shared Function ResolveProcess() As System.Collections.Generic.List(Of System.Drawing.Image)
        Return New System.Collections.Generic.List(Of System.Drawing.Image)()
    End Function
End Class
Friend NotInheritable Class Emulator

    Protected Friend Shared ReadOnly addressHandle As Emulator
End Class

Friend NotInheritable Class EmulatorCollection

    Protected Friend Shared ReadOnly addressHandle As EmulatorCollection
End Class

Friend NotInheritable Class EmulatorDesigner

    Protected Friend Shared ReadOnly addressHandle As EmulatorDesigner
    ' KeySize taken as the first size set (StreamManager then sets BlockSize).
    Friend Shared Sub ResolveProcess(algorithm As System.Security.Cryptography.SymmetricAlgorithm, keySize As Integer)
        ' KeySize throws CryptographicException for a size the algorithm does not allow, for
        ' Rijndael anything other than 128, 192 or 256 bits. Setting it discards any current key,
        ' so ConfigCollection's Key must be set after this, not before.
        algorithm.KeySize = keySize
    End Sub
End Class
Friend NotInheritable Class EmulatorEventArgs

    Protected Friend Shared ReadOnly addressHandle As EmulatorEventArgs
    ''' <summary>
    ''' Appends the bytes in order; Nothing throws ArgumentNullException. WindowLoader makes the
    ''' list, DeviceDictionary removes from its front and StreamSet copies it out.
    ''' </summary>
    Friend Shared Sub ResolveProcess(list As System.Collections.Generic.List(Of Byte), items As Byte())
        list.AddRange(items)
    End Sub
End Class
Friend NotInheritable Class EmulatorHelper

    Protected Friend Shared ReadOnly addressHandle As EmulatorHelper
End Class

Friend NotInheritable Class EmulatorInvoker

    Protected Friend Shared ReadOnly addressHandle As EmulatorInvoker
End Class

Friend NotInheritable Class EmulatorList

    Friend Shared ReadOnly addressHandle As EmulatorList
End Class

Friend NotInheritable Class EmulatorLoader

    Protected Friend Shared ReadOnly addressHandle As EmulatorLoader
End Class

Friend NotInheritable Class EmulatorQueue

    Friend Shared ReadOnly addressHandle As EmulatorQueue
    Friend Shared Function ResolveProcess(rectangle As System.Drawing.Rectangle) As Integer
        Return rectangle.Width
    End Function
End Class
Friend NotInheritable Class EmulatorScope

    ''' <summary>
    ''' Unlike the ReadOnly fields around it, this slot can be reassigned from anywhere in the
    ''' assembly. Its value is whatever was stored last, and Nothing until the first store.
    ''' </summary>
    Friend Shared addressHandle As PaneQueue
End Class

Friend NotInheritable Class EmulatorService

    Protected Friend Shared ReadOnly addressHandle As EmulatorService
    ''' <summary>
    ''' Near the end of the stream this returns a shorter array, down to an empty one, instead of
    ''' throwing, so callers compare the result's Length with count.
    ''' </summary>
    Friend Shared Function ResolveProcess(reader As System.IO.BinaryReader, count As Integer) As Byte()
        Return reader.ReadBytes(count)
    End Function
End Class
Friend NotInheritable Class EmulatorSet

    Friend Shared ReadOnly addressHandle As EmulatorSet
    ' Cache lifetime unit: minutes (the amount is TextFileInvoker.fb(8040) / fb(8064)).
    Friend Shared Function ResolveProcess(value As Date, amount As Double) As Date
        ' Fractions count: 1.5 adds 90 seconds, and the result is rounded to the nearest
        ' millisecond. A negative amount moves back in time, and leaving the DateTime range throws
        ' ArgumentOutOfRangeException.
        Return value.AddMinutes(amount)
    End Function
End Class
Friend NotInheritable Class EmulatorStack

    Protected Friend Shared ReadOnly addressHandle As EmulatorStack
End Class
Friend NotInheritable Class EmulatorToken

    Protected Friend Shared ReadOnly addressHandle As EmulatorToken
End Class

Friend NotInheritable Class EmulatorType

    Friend Shared ReadOnly addressHandle As EmulatorType
    ''' <summary>
    ''' A new worker on every call. ServerContext attaches DoWork, QueueSettings attaches
    ''' RunWorkerCompleted and PageHelper starts it. Progress reports and cancellation stay off
    ''' unless they are enabled.
    ''' </summary>
    Friend Shared Function ResolveProcess() As System.ComponentModel.BackgroundWorker
        Return New System.ComponentModel.BackgroundWorker()
    End Function
End Class
''' <summary>
''' Inside ObteZa, a bare File binds to this class, which has no members, so static calls such
''' as File.Exists will not compile here. Code in another namespace that imports both ObteZa
''' and System.IO gets an ambiguous-name error and must qualify one of the two.
''' </summary>
Friend NotInheritable Class File

    Protected Friend Shared ReadOnly addressHandle As File
    ''' <summary>
    ''' Reads the bar that Domain stored in the same form member.
    ''' </summary>
    Friend Shared Function ResolveProcess(window As StoreSite) As DevComponents.DotNetBar.Controls.ProgressBarX
        Return window.ProgressBar
    End Function
End Class
Friend NotInheritable Class FileAttribute

    Friend Shared ReadOnly addressHandle As FileAttribute
    ''' <summary>
    ''' Data written to this stream is gzip-compressed into baseOutputStream. DeploymentStack sets
    ''' the level and DirectorySet writes the trailer.
    ''' </summary>
    Friend Shared Function ResolveProcess(baseOutputStream As System.IO.Stream) As ICSharpCode.SharpZipLib.GZip.GZipOutputStream
        Return New ICSharpCode.SharpZipLib.GZip.GZipOutputStream(baseOutputStream)
    End Function
End Class
Friend NotInheritable Class FileConverter

    Protected Friend Shared ReadOnly addressHandle As FileConverter
End Class
Friend NotInheritable Class FileDesigner

    Protected Friend Shared ReadOnly addressHandle As FileDesigner
End Class
Friend NotInheritable Class FileEventArgs

    Protected Friend Shared ReadOnly addressHandle As FileEventArgs
End Class
''' <summary>
''' This name hides System.IO.FileInfo within the namespace. Code here that needs file metadata
''' must write IO.FileInfo or the fully qualified name.
''' </summary>
Friend NotInheritable Class FileInfo

    Protected Friend Shared ReadOnly addressHandle As FileInfo
    ''' <summary>
    ''' The comparison is culture-sensitive, and an empty value gives True. "report.txt" with ".txt"
    ''' gives True; with ".TXT" it gives False.
    ''' </summary>
    Friend Shared Function ResolveProcess(text As String, value As String) As Boolean
        Return text.EndsWith(value)
    End Function
End Class
Friend NotInheritable Class FileLayout

    Protected Friend Shared ReadOnly addressHandle As FileLayout
    ''' <summary>
    ''' Count of the byte list, which drops after DeviceDictionary's RemoveRange.
    ''' </summary>
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of Byte)) As Integer
        Return list.Count
    End Function
End Class
Friend NotInheritable Class FileList

    Protected Friend Shared ReadOnly addressHandle As FileList
End Class

Friend NotInheritable Class FileQueue

    Protected Friend Shared ReadOnly addressHandle As FileQueue
End Class

Friend NotInheritable Class FileStack

    Protected Friend Shared ReadOnly addressHandle As FileStack
    ''' <summary>
    ''' Dispose through the interface, as in ActivatorManager.
    ''' </summary>
    Friend Shared Sub ResolveProcess(item As System.IDisposable)
        item.Dispose()
    End Sub
End Class
''' <summary>
''' This name hides System.IO.FileStream inside ObteZa. Code here that opens files as streams
''' must use the qualified framework name.
''' </summary>
Friend NotInheritable Class FileStream

    Friend Shared ReadOnly addressHandle As FileStream
    Friend Shared Sub ResolveProcess()
        ' Handles every pending window message before returning, so handlers such as clicks or
        ' timer ticks can run inside this call and change state that the caller relies on.
        System.Windows.Forms.Application.DoEvents()
    End Sub
End Class
Friend NotInheritable Class FileTable

    Protected Friend Shared ReadOnly addressHandle As FileTable
    ''' <summary>
    ''' Number of keys in the String-to-List(Of Long) map that RegistryService creates and
    ''' ReferenceSet fills.
    ''' </summary>
    Friend Shared Function ResolveProcess(dictionary As System.Collections.Generic.Dictionary(Of String, System.Collections.Generic.List(Of Long))) As Integer
        Return dictionary.Count
    End Function
End Class
Friend NotInheritable Class FileToken

    Friend Shared ReadOnly addressHandle As FileToken
End Class

Friend NotInheritable Class FileTree

    Protected Friend Shared ReadOnly addressHandle As FileTree
End Class

''' <summary>
''' This name hides System.Windows.Forms.Form inside ObteZa. Any form declared in this
''' namespace that inherits from Form must name the Windows Forms type in full.
''' </summary>
Friend NotInheritable Class Form

    Friend Shared ReadOnly addressHandle As Form
    ''' <summary>
    ''' The default comparer is ordinal and case-sensitive, so "A" and "a" are separate keys. Symbol
    ''' adds entries, AssemblyEventArgs checks for them and ServerProvider reads them.
    ''' </summary>
    Friend Shared Function ResolveProcess() As System.Collections.Generic.Dictionary(Of String, String)
        Return New System.Collections.Generic.Dictionary(Of String, String)()
    End Function
End Class
''' <summary>
''' This name hides System.Windows.Forms.FormCollection in this namespace, which is the type
''' returned by Application.OpenForms. Code here that stores that result needs the qualified
''' type name.
''' </summary>
Friend NotInheritable Class FormCollection

    Friend Shared ReadOnly addressHandle As FormCollection
End Class

Friend NotInheritable Class FormContext

    Friend Shared ReadOnly addressHandle As FormContext
End Class

Friend NotInheritable Class FormEventArgs

    Protected Friend Shared ReadOnly addressHandle As FormEventArgs
End Class
Friend NotInheritable Class FormLoader

    Protected Friend Shared ReadOnly addressHandle As FormLoader
End Class
Friend NotInheritable Class FormOptions

    Protected Friend Shared ReadOnly addressHandle As FormOptions
End Class

Friend NotInheritable Class FormQueue

    Protected Friend Shared ReadOnly addressHandle As FormQueue
End Class

Friend NotInheritable Class FormScope

    ''' <summary>
    ''' This holds a reference to a loaded Assembly. On .NET Framework, an assembly loaded into
    ''' the default AppDomain stays loaded for the life of the process, whether or not this
    ''' field still refers to it.
    ''' </summary>
    Friend Shared addressHandle As Reflection.Assembly
End Class

Friend NotInheritable Class FormService

    Friend Shared ReadOnly addressHandle As FormService
End Class

Friend NotInheritable Class FormSet

    Protected Friend Shared ReadOnly addressHandle As FormSet
    ''' <summary>
    ''' This is a second ReadOnly field of the same class type, separate from addressHandle.
    ''' Each field gets its own value only if a Shared Sub New assigns it, so the two are not
    ''' aliases of each other.
    ''' </summary>
    Friend Shared ReadOnly dataInstance As FormSet
    ''' <summary>
    ''' Copies the characters into a new array: "" gives an empty array and Nothing throws
    ''' NullReferenceException. ResolveProcess below does exactly the same.
    ''' </summary>
    Friend Shared Function ReplaceDisk(text As String) As Char()
        Return text.ToCharArray()
    End Function
    ' Second proxy over a string iterated char by char; ToCharArray as well (no case change assumed).
    Friend Shared Function ResolveProcess(text As String) As Char()
        Return text.ToCharArray()
    End Function
End Class
Friend NotInheritable Class FormStream

    Friend Shared ReadOnly addressHandle As FormStream
End Class

Friend NotInheritable Class [Function]

    ''' <summary>
    ''' Function is a keyword, so the brackets are what allow it as a class name. Every
    ''' reference outside them must also be written [Function].
    ''' </summary>
    Friend Shared addressHandle As Object
End Class

Friend NotInheritable Class FunctionDesigner

    Protected Friend Shared ReadOnly addressHandle As FunctionDesigner
End Class

Friend NotInheritable Class FunctionFactory

    Protected Friend Shared ReadOnly addressHandle As FunctionFactory
End Class

Friend NotInheritable Class FunctionHelper

    Protected Friend Shared ReadOnly addressHandle As FunctionHelper
    ''' <summary>
    ''' RijndaelManaged starts in CBC mode, where each block depends on the one before it and on the
    ''' IV; ECB encrypts each block on its own and ignores the IV.
    ''' </summary>
    Friend Shared Sub ResolveProcess(algorithm As System.Security.Cryptography.SymmetricAlgorithm, mode As System.Security.Cryptography.CipherMode)
        algorithm.Mode = mode
    End Sub
End Class
Friend NotInheritable Class FunctionOptions

    Protected Friend Shared ReadOnly addressHandle As FunctionOptions
End Class

Friend NotInheritable Class FunctionProvider

    Protected Friend Shared ReadOnly addressHandle As FunctionProvider
    ''' <summary>
    ''' The value becomes RunWorkerCompletedEventArgs.Result, which ResourceFactory reads. If DoWork
    ''' ends with an exception instead, that Result cannot be read.
    ''' </summary>
    Friend Shared Sub ResolveProcess(e As System.ComponentModel.DoWorkEventArgs, result As Object)
        e.Result = result
    End Sub
End Class
Friend NotInheritable Class FunctionQueue

    Protected Friend Shared ReadOnly addressHandle As FunctionQueue
    ' Takes ImageInfo's result (My.Computer.Name); Trim chosen as the one string call.
    Friend Shared Function ResolveProcess(name As String) As String
        ' Only white space at both ends goes: "  a b  " gives "a b".
        Return name.Trim()
    End Function
End Class
Friend NotInheritable Class FunctionSerializer

    Protected Friend Shared ReadOnly addressHandle As FunctionSerializer
End Class

Friend NotInheritable Class FunctionToken

    Protected Friend Shared ReadOnly addressHandle As FunctionToken
End Class

Friend NotInheritable Class FunctionTree

    Protected Friend Shared ReadOnly addressHandle As FunctionTree
End Class

Friend NotInheritable Class Group

    Protected Friend Shared ReadOnly addressHandle As Group
End Class

Friend NotInheritable Class GroupAttribute

    Protected Friend Shared ReadOnly addressHandle As GroupAttribute
End Class

Friend NotInheritable Class GroupContext

    Friend Shared ReadOnly addressHandle As GroupContext
End Class

Friend NotInheritable Class GroupDesigner

    Friend Shared ReadOnly addressHandle As GroupDesigner
End Class
Friend NotInheritable Class GroupEditor

    Protected Friend Shared ReadOnly addressHandle As GroupEditor
    Friend Shared Sub ResolveProcess(generator As System.Random, buffer As Byte())
        ' Fills every byte of buffer from the generator's sequence, so two generators with the
        ' same seed give the same bytes.
        generator.NextBytes(buffer)
    End Sub
End Class
Friend NotInheritable Class GroupHelper

    Protected Friend Shared ReadOnly addressHandle As GroupHelper
    ''' <summary>
    ''' A file that does not exist throws FileNotFoundException; ImageConverter's FileExists can be
    ''' asked first.
    ''' </summary>
    Friend Shared Sub ResolveProcess(fileSystem As Microsoft.VisualBasic.MyServices.FileSystemProxy, path As String)
        fileSystem.DeleteFile(path)
    End Sub
End Class
Friend NotInheritable Class GroupInvoker

    Protected Friend Shared ReadOnly addressHandle As GroupInvoker
End Class

Friend NotInheritable Class GroupLoader

    Protected Friend Shared ReadOnly addressHandle As GroupLoader
    ''' <summary>
    ''' Like ConfigFactory, this can read fewer than count bytes; 0 marks the end.
    ''' </summary>
    Friend Shared Function ResolveProcess(stream As System.IO.Stream, buffer As Byte(), offset As Integer, count As Integer) As Integer
        Return stream.Read(buffer, offset, count)
    End Function
End Class
Friend NotInheritable Class GroupManager

    Protected Friend Shared ReadOnly addressHandle As GroupManager
End Class

Friend NotInheritable Class GroupQueue

    Protected Friend Shared ReadOnly addressHandle As GroupQueue
    ''' <summary>
    ''' Empties the list; the controls stay on their forms and are not disposed.
    ''' </summary>
    Friend Shared Sub ResolveProcess(list As System.Collections.Generic.List(Of System.Windows.Forms.Control))
        list.Clear()
    End Sub
End Class
Friend NotInheritable Class GroupScope

    Protected Friend Shared ReadOnly addressHandle As GroupScope
End Class

Friend NotInheritable Class GroupSet

    Protected Friend Shared ReadOnly addressHandle As GroupSet
End Class
Friend NotInheritable Class GroupSite

    Protected Friend Shared ReadOnly addressHandle As GroupSite
    Friend Shared Sub ResolveProcess(stream As X360Lib.FileSystems.STFS.STFSDirentStream, buffer As Byte(), offset As Integer, count As Integer)
        stream.Write(buffer, offset, count)
    End Sub
End Class
Friend NotInheritable Class GroupStack

    Protected Friend Shared ReadOnly addressHandle As GroupStack
End Class

Friend NotInheritable Class GroupStream

    Protected Friend Shared ReadOnly addressHandle As GroupStream
End Class
Friend NotInheritable Class IconAttribute

    Protected Friend Shared ReadOnly addressHandle As IconAttribute
    ''' <summary>
    ''' The format follows the image's RawFormat, and PNG is used when no encoder matches. Saving
    ''' over the file the image was loaded from fails with ExternalException, because GDI+ keeps
    ''' that file open.
    ''' </summary>
    Friend Shared Sub ResolveProcess(image As System.Drawing.Image, filename As String)
        image.Save(filename)
    End Sub
End Class
Friend NotInheritable Class IconCollection

    Protected Friend Shared ReadOnly addressHandle As IconCollection
End Class

Friend NotInheritable Class IconDesigner

    Friend Shared ReadOnly addressHandle As IconDesigner
    ''' <summary>
    ''' On a form that already has a window handle, a change here recreates the handle.
    ''' </summary>
    Friend Shared Sub ResolveProcess(window As System.Windows.Forms.Form, value As Boolean)
        window.ShowInTaskbar = value
    End Sub
End Class
Friend NotInheritable Class IconDictionary

    Protected Friend Shared ReadOnly addressHandle As IconDictionary
    ''' <summary>
    ''' The ImageList keeps its own copy at its ImageSize, so a 64 by 64 image in a 16 by 16 list is
    ''' stored at 16 by 16. The index must be below LineTree's Count.
    ''' </summary>
    Friend Shared Sub ResolveProcess(images As System.Windows.Forms.ImageList.ImageCollection, index As Integer, value As System.Drawing.Image)
        images(index) = value
    End Sub
End Class
Friend NotInheritable Class IconInfo

    Protected Friend Shared ReadOnly addressHandle As IconInfo
End Class

Friend NotInheritable Class IconLoader

    Protected Friend Shared ReadOnly addressHandle As IconLoader
    ''' <summary>
    ''' Same call as ClientInfo; a stream that cannot seek throws NotSupportedException.
    ''' </summary>
    Friend Shared Function ResolveProcess(stream As System.IO.Stream) As Long
        Return stream.Length
    End Function
End Class
Friend NotInheritable Class IconQueue

    Protected Friend Shared ReadOnly addressHandle As IconQueue
    ' The status image shown next to Label_Status (Panel_Status_Image would be the other candidate).
    Friend Shared Function ResolveProcess(window As DialogDictionary) As System.Windows.Forms.PictureBox
        Return window.PictureBox_Status
    End Function
End Class
Friend NotInheritable Class IconResolver

    Protected Friend Shared ReadOnly addressHandle As IconResolver
    ' Resets the cursor after the install (pairs with BookmarkFactory() = Cursors.Default).
    Friend Shared Sub ResolveProcess(cursor As System.Windows.Forms.Cursor)
        System.Windows.Forms.Cursor.Current = cursor
    End Sub
End Class
Friend NotInheritable Class IconSerializer

    Protected Friend Shared ReadOnly addressHandle As IconSerializer
End Class

Friend NotInheritable Class IconService

    Friend Shared ReadOnly addressHandle As IconService
    ''' <summary>
    ''' This field is separate from addressHandle, and each one is Nothing unless a Shared Sub
    ''' New of IconService assigns it.
    ''' </summary>
    Protected Friend Shared ReadOnly dataInstance As IconService
    ''' <summary>
    ''' Length throws FileNotFoundException when the file does not exist. The FileInfo caches its
    ''' data from the first read, so a file that grows afterwards shows the old length until
    ''' Refresh.
    ''' </summary>
    Friend Shared Function ResolveProcess(info As System.IO.FileInfo) As Long
        Return info.Length
    End Function
End Class
Friend NotInheritable Class IconSite

    Protected Friend Shared ReadOnly addressHandle As IconSite
    ''' <summary>
    ''' Adjacent separators give empty entries: "a,,b" split on "," gives {"a", "", "b"}. An empty
    ''' separator array splits on white space.
    ''' </summary>
    Friend Shared Function ResolveProcess(text As String, separator As Char()) As String()
        Return text.Split(separator)
    End Function
End Class
Friend NotInheritable Class IconType

    Protected Friend Shared ReadOnly addressHandle As IconType
    ''' <summary>
    ''' Width in pixels; ViewInfo gives the Height.
    ''' </summary>
    Friend Shared Function ResolveProcess(image As System.Drawing.Image) As Integer
        Return image.Width
    End Function
End Class
Friend NotInheritable Class ImageCollection

    ''' <summary>
    ''' This single shared slot keeps only the last Exception stored in it, and each new store
    ''' replaces the previous one. It stays Nothing until code assigns an exception.
    ''' </summary>
    Friend Shared addressHandle As Exception

End Class
Friend NotInheritable Class ImageContext

    Protected Friend Shared ReadOnly addressHandle As ImageContext
    ''' <summary>
    ''' Text of the text box, read on the thread that owns the control.
    ''' </summary>
    Friend Shared Function ResolveProcess(textBox As System.Windows.Forms.TextBox) As String
        Return textBox.Text
    End Function
End Class
''' <summary>
''' This name hides System.Drawing.ImageConverter inside ObteZa. Code here that converts
''' images to and from byte arrays must qualify the framework converter.
''' </summary>
Friend NotInheritable Class ImageConverter

    Protected Friend Shared ReadOnly addressHandle As ImageConverter
    ''' <summary>
    ''' False for a missing file and also for a path that names a folder; TreeNodeList checks
    ''' folders.
    ''' </summary>
    Friend Shared Function ResolveProcess(fileSystem As Microsoft.VisualBasic.MyServices.FileSystemProxy, file As String) As Boolean
        Return fileSystem.FileExists(file)
    End Function
End Class
Friend NotInheritable Class ImageEventArgs

    Friend Shared ReadOnly addressHandle As ImageEventArgs
End Class

Friend NotInheritable Class ImageInfo

    Protected Friend Shared ReadOnly addressHandle As ImageInfo
    ' A stable name read from My.Computer (working folder, temp name, default save name); the machine name chosen. FunctionQueue has a String overload for it.
    Friend Shared Function ResolveProcess(computer As Microsoft.VisualBasic.Devices.ServerComputer) As String
        Return computer.Name
    End Function
End Class
''' <summary>
''' This name hides the System.Windows.Forms.ImageLayout enumeration in this namespace. Setting
''' BackgroundImageLayout from code here needs the qualified enum name.
''' </summary>
Friend NotInheritable Class ImageLayout

    Protected Friend Shared ReadOnly addressHandle As ImageLayout
End Class
''' <summary>
''' Inside ObteZa, this name hides System.Windows.Forms.ImageList. Names from the current
''' namespace win over imported namespaces, so any code in this namespace that needs the Windows
''' Forms type must fully qualify it.
''' </summary>
Friend NotInheritable Class ImageList

    Protected Friend Shared ReadOnly addressHandle As ImageList
End Class

Friend NotInheritable Class ImageLoader

    Protected Friend Shared ReadOnly addressHandle As ImageLoader
    ' EditorStream hands over the pen's Brush: the text box background is filled.
    Friend Shared Sub ResolveProcess(canvas As System.Drawing.Graphics, brush As System.Drawing.Brush, rect As System.Drawing.Rectangle)
        ' The rectangle's X and Y are its top-left corner, as with ConfigSerializer's separate
        ' values.
        canvas.FillRectangle(brush, rect)
    End Sub
End Class
Friend NotInheritable Class ImageManager

    Protected Friend Shared ReadOnly addressHandle As ImageManager
End Class
Friend NotInheritable Class ImageOptions

    Protected Friend Shared ReadOnly addressHandle As ImageOptions
End Class
Friend NotInheritable Class ImageResolver

    Protected Friend Shared ReadOnly addressHandle As ImageResolver
End Class

Friend NotInheritable Class ImageSerializer

    Protected Friend Shared ReadOnly addressHandle As ImageSerializer
End Class

Friend NotInheritable Class ImageSettings

    Friend Shared ReadOnly addressHandle As ImageSettings
    ' Form designer value between FormBorderStyle and MaximumSize in alphabetical order: MaximizeBox.
    Friend Shared Sub ResolveProcess(window As System.Windows.Forms.Form, value As Boolean)
        window.MaximizeBox = value
    End Sub
End Class
Friend NotInheritable Class ImageStack

    Friend Shared ReadOnly addressHandle As ImageStack
End Class
Friend NotInheritable Class ImageToken

    Protected Friend Shared ReadOnly addressHandle As ImageToken
End Class
Friend NotInheritable Class ImageType

    Friend Shared ReadOnly addressHandle As ImageType
End Class
Friend NotInheritable Class Line

    Protected Friend Shared ReadOnly addressHandle As Line
End Class
Friend NotInheritable Class LineCollection

    Protected Friend Shared ReadOnly addressHandle As LineCollection
End Class

Friend NotInheritable Class LineEditor

    Protected Friend Shared ReadOnly addressHandle As LineEditor
End Class

Friend NotInheritable Class LineEventArgs

    Protected Friend Shared ReadOnly addressHandle As LineEventArgs
    ''' <summary>
    ''' A snapshot of the gathered exceptions; later additions do not reach the array.
    ''' </summary>
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of System.Exception)) As System.Exception()
        Return list.ToArray()
    End Function
End Class
Friend NotInheritable Class LineHelper

    Protected Friend Shared ReadOnly addressHandle As LineHelper
End Class
Friend NotInheritable Class LineInvoker

    Protected Friend Shared ReadOnly addressHandle As LineInvoker
End Class
Friend NotInheritable Class LineList

    ''' <summary>
    ''' This slot is Nothing until something assigns New List(Of Byte), and calling Add before
    ''' that throws NullReferenceException. One list is shared by all callers. List(Of T) does
    ''' not synchronize concurrent writers, so additions from a background thread and the UI
    ''' thread can corrupt it.
    ''' </summary>
    Friend Shared addressHandle As List(Of Byte)

End Class
Friend NotInheritable Class LineOptions

    Friend Shared ReadOnly addressHandle As LineOptions
End Class
Friend NotInheritable Class LineResolver

    Protected Friend Shared ReadOnly addressHandle As LineResolver
    ''' <summary>
    ''' Empty until a name is set or chosen. After OK it holds the full path of the chosen file.
    ''' </summary>
    Friend Shared Function ResolveProcess(dialog As System.Windows.Forms.FileDialog) As String
        Return dialog.FileName
    End Function
End Class
Friend NotInheritable Class LineService

    Friend Shared ReadOnly addressHandle As LineService
End Class
Friend NotInheritable Class LineSite

    Protected Friend Shared ReadOnly addressHandle As LineSite
End Class
Friend NotInheritable Class LineStream

    Friend Shared ReadOnly addressHandle As LineStream
End Class
Friend NotInheritable Class LineTable

    Friend Shared ReadOnly addressHandle As LineTable
    ' Constructor call on the caller's Rectangle local (rect = New Rectangle(x, y, width, height)).
    Friend Shared Sub ResolveProcess(ByRef rect As System.Drawing.Rectangle, x As Integer, y As Integer, width As Integer, height As Integer)
        ' Right is X + Width and Bottom is Y + Height, so (10, 20, 30, 40) reaches 40 across and
        ' 60 down.
        rect = New System.Drawing.Rectangle(x, y, width, height)
    End Sub
End Class
Friend NotInheritable Class LineTree

    Protected Friend Shared ReadOnly addressHandle As LineTree
    ''' <summary>
    ''' Number of images in the collection, the bound for PluginStream and IconDictionary indexes.
    ''' </summary>
    Friend Shared Function ResolveProcess(images As System.Windows.Forms.ImageList.ImageCollection) As Integer
        Return images.Count
    End Function
End Class
Friend NotInheritable Class LineType

    Protected Friend Shared ReadOnly addressHandle As LineType
End Class
Friend NotInheritable Class Memory

    Protected Friend Shared ReadOnly addressHandle As Memory
End Class
Friend NotInheritable Class MemoryDictionary

    Protected Friend Shared ReadOnly addressHandle As MemoryDictionary
    ''' <summary>
    ''' "abcdef" with 2 and 3 gives "cde". startIndex plus length beyond the string throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend Shared Function ResolveProcess(text As String, startIndex As Integer, length As Integer) As String
        Return text.Substring(startIndex, length)
    End Function
End Class
Friend NotInheritable Class MemoryLoader

    Protected Friend Shared ReadOnly addressHandle As MemoryLoader
    ''' <summary>
    ''' The Integer becomes the CornerType enumeration value without a range check, so a number the
    ''' enumeration does not define is stored without an error.
    ''' </summary>
    Friend Shared Sub ResolveProcess(style As DevComponents.DotNetBar.ElementStyle, value As Integer)
        style.CornerType = value
    End Sub
End Class
Friend NotInheritable Class MemoryProvider

    Protected Friend Shared ReadOnly addressHandle As MemoryProvider
End Class
Friend NotInheritable Class MemoryResolver

    ''' <summary>
    ''' This field is written as System.Windows.Forms.ImageList on purpose. Inside ObteZa, a
    ''' bare ImageList binds to the class declared in this namespace, and that class has no
    ''' images.
    ''' </summary>
    Friend Shared addressHandle As System.Windows.Forms.ImageList

End Class
Friend NotInheritable Class MemoryService

    Protected Friend Shared ReadOnly addressHandle As MemoryService
    ' Second array set on the cipher, after ConfigCollection's Key: the IV.
    Friend Shared Sub ResolveProcess(algorithm As System.Security.Cryptography.SymmetricAlgorithm, value As Byte())
        ' The IV length must equal BlockSize / 8 bytes, 16 for the default 128-bit block, or
        ' CryptographicException is thrown.
        algorithm.IV = value
    End Sub
End Class
Friend NotInheritable Class MemorySite

    Friend Shared ReadOnly addressHandle As MemorySite
    ''' <summary>
    ''' Four parts joined; Nothing counts as empty.
    ''' </summary>
    Friend Shared Function ResolveProcess(str0 As String, str1 As String, str2 As String, str3 As String) As String
        Return String.Concat(str0, str1, str2, str3)
    End Function
End Class
Friend NotInheritable Class MemoryStack

    Friend Shared ReadOnly addressHandle As MemoryStack
    ''' <summary>
    ''' Two bytes in machine order; -1 gives {&amp;HFF, &amp;HFF}.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Short) As Byte()
        Return System.BitConverter.GetBytes(value)
    End Function
End Class
''' <summary>
''' This name hides System.IO.MemoryStream inside ObteZa. A bare New MemoryStream() here
''' creates this empty class, not a stream.
''' </summary>
Friend NotInheritable Class MemoryStream

    Friend Shared ReadOnly addressHandle As MemoryStream
End Class
Friend NotInheritable Class MemoryTree

    Friend Shared ReadOnly addressHandle As MemoryTree
End Class

Friend NotInheritable Class MenuAttribute

    Friend Shared ReadOnly addressHandle As MenuAttribute
End Class
Friend NotInheritable Class MenuCollection

    Protected Friend Shared ReadOnly addressHandle As MenuCollection
End Class
Friend NotInheritable Class MenuDesigner

    Protected Friend Shared ReadOnly addressHandle As MenuDesigner
End Class

Friend NotInheritable Class MenuDictionary

    ''' <summary>
    ''' Arrays have a fixed length once created, so adding images means ReDim Preserve, which
    ''' allocates a new array. Elements not yet assigned are Nothing.
    ''' </summary>
    Friend Shared addressHandle As Image()

End Class
Friend NotInheritable Class MenuEventArgs

    Friend Shared ReadOnly addressHandle As MenuEventArgs
End Class

Friend NotInheritable Class MenuFactory

    Protected Friend Shared ReadOnly addressHandle As MenuFactory
End Class
Friend NotInheritable Class MenuInfo

    Protected Friend Shared ReadOnly addressHandle As MenuInfo
    ''' <summary>
    ''' Writes count bytes from offset in buffer and moves Position forward by count. offset plus
    ''' count beyond the buffer throws ArgumentException. PcitureTree, SolutionTable, StubEditor and
    ''' ToolbarResolver make the same call.
    ''' </summary>
    Friend Shared Sub ResolveProcess(stream As System.IO.Stream, buffer As Byte(), offset As Integer, count As Integer)
        stream.Write(buffer, offset, count)
    End Sub
End Class
Friend NotInheritable Class MenuItemDesigner

    Protected Friend Shared ReadOnly addressHandle As MenuItemDesigner
End Class
Friend NotInheritable Class MenuItemEditor

    Protected Friend Shared ReadOnly addressHandle As MenuItemEditor
    Friend Shared Sub ResolveProcess(fileSystem As Microsoft.VisualBasic.MyServices.FileSystemProxy, sourceFileName As String, destinationFileName As String)
        ' Without an overwrite argument, an existing destination throws IOException; a missing
        ' source throws FileNotFoundException.
        fileSystem.CopyFile(sourceFileName, destinationFileName)
    End Sub
End Class
Friend NotInheritable Class MenuItemHelper

    Protected Friend Shared ReadOnly addressHandle As MenuItemHelper
End Class
Friend NotInheritable Class MenuItemInfo

    Protected Friend Shared ReadOnly addressHandle As MenuItemInfo
End Class
Friend NotInheritable Class MenuItemLayout

    Friend Shared ReadOnly addressHandle As MenuItemLayout
End Class

Friend NotInheritable Class MenuItemList

    Protected Friend Shared ReadOnly addressHandle As MenuItemList
End Class

Friend NotInheritable Class MenuItemManager

    Friend Shared ReadOnly addressHandle As MenuItemManager
    Friend Shared Function ResolveProcess() As String
        ' The path ends with a directory separator, so ConditionEditor's Concat can append a file
        ' name directly.
        Return System.IO.Path.GetTempPath()
    End Function
End Class
Friend NotInheritable Class MenuItemProvider

    Protected Friend Shared ReadOnly addressHandle As MenuItemProvider
    ' Own member: FileEditor's "file name from within the package" (package, file id).
    Friend Shared Function ResolveProcess(package As X360Lib.FileSystems.STFS.STFSContentPackage, fileId As Integer) As String
        Return FileEditor.ResolveProcess(package, fileId)
    End Function
End Class
Friend NotInheritable Class MenuItemResolver

    Protected Friend Shared ReadOnly addressHandle As MenuItemResolver
End Class

Friend NotInheritable Class MenuItemToken

    Protected Friend Shared ReadOnly addressHandle As MenuItemToken
End Class

Friend NotInheritable Class MenuItemType

    Friend Shared ReadOnly addressHandle As MenuItemType
End Class

Friend NotInheritable Class MenuQueue

    Friend Shared ReadOnly addressHandle As MenuQueue
End Class

Friend NotInheritable Class MenuSerializer

    Friend Shared ReadOnly addressHandle As MenuSerializer
End Class
Friend NotInheritable Class MenuSet

    Friend Shared ReadOnly addressHandle As MenuSet
End Class
Friend NotInheritable Class MenuSettings

    Protected Friend Shared ReadOnly addressHandle As MenuSettings
    ''' <summary>
    ''' Releases a Graphics such as one from ComponentInvoker; what was drawn stays in the image.
    ''' </summary>
    Friend Shared Sub ResolveProcess(canvas As System.Drawing.Graphics)
        canvas.Dispose()
    End Sub
End Class
Friend NotInheritable Class MenuTable

    Friend Shared ReadOnly addressHandle As MenuTable
End Class

Friend NotInheritable Class Method

    Protected Friend Shared ReadOnly addressHandle As Method
End Class
Friend NotInheritable Class MethodAttribute

    Protected Friend Shared ReadOnly addressHandle As MethodAttribute
End Class
Friend NotInheritable Class MethodConverter

    Friend Shared ReadOnly addressHandle As MethodConverter
    ''' <summary>
    ''' Returns "" when the folder does not exist on this system, so the result is checked before
    ''' use.
    ''' </summary>
    Friend Shared Function ResolveProcess(folder As System.Environment.SpecialFolder) As String
        Return System.Environment.GetFolderPath(folder)
    End Function
End Class
Friend NotInheritable Class MethodDictionary

    Protected Friend Shared ReadOnly addressHandle As MethodDictionary
End Class

Friend NotInheritable Class MethodEventArgs

    Friend Shared ReadOnly addressHandle As MethodEventArgs
End Class

Friend NotInheritable Class MethodFactory

    Protected Friend Shared ReadOnly addressHandle As MethodFactory
    ''' <summary>
    ''' The live image collection of an ImageList; LineTree, PluginStream, IconDictionary and
    ''' BookmarkService work on it.
    ''' </summary>
    Friend Shared Function ResolveProcess(imageList As System.Windows.Forms.ImageList) As System.Windows.Forms.ImageList.ImageCollection
        Return imageList.Images
    End Function
End Class
''' <summary>
''' Inside ObteZa, a bare MethodInvoker means this class, not the
''' System.Windows.Forms.MethodInvoker delegate. Code here that builds a delegate for
''' Control.Invoke must qualify the delegate type or declare its own.
''' </summary>
Friend NotInheritable Class MethodInvoker

    Friend Shared ReadOnly addressHandle As MethodInvoker
End Class
Friend NotInheritable Class MethodLayout

    Protected Friend Shared ReadOnly addressHandle As MethodLayout
    ''' <summary>
    ''' Continues a search from startIndex: "a.b.c" with "." and 2 gives 3. Culture-sensitive like
    ''' BuilderOptions; a startIndex above the length throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend Shared Function ResolveProcess(text As String, value As String, startIndex As Integer) As Integer
        Return text.IndexOf(value, startIndex)
    End Function
End Class
Friend NotInheritable Class MethodProvider

    Friend Shared ReadOnly addressHandle As MethodProvider
End Class
Friend NotInheritable Class MethodResolver

    Protected Friend Shared ReadOnly addressHandle As MethodResolver
End Class
Friend NotInheritable Class MethodSerializer

    Protected Friend Shared ReadOnly addressHandle As MethodSerializer
End Class

Friend NotInheritable Class MethodSite

    Friend Shared ReadOnly addressHandle As MethodSite
    ''' <summary>
    ''' With these three arguments File.Open shares nothing, so another open of the same file fails
    ''' while this stream lives; XmlFileProvider takes an explicit FileShare. FileMode.Open on a
    ''' missing file throws FileNotFoundException.
    ''' </summary>
    Friend Shared Function ResolveProcess(path As String, mode As System.IO.FileMode, access As System.IO.FileAccess) As System.IO.FileStream
        Return System.IO.File.Open(path, mode, access)
    End Function
End Class
Friend NotInheritable Class MethodStack

    Friend Shared ReadOnly addressHandle As MethodStack
    ''' <summary>
    ''' Writes numbers in little-endian order and strings as UTF-8 with a length prefix.
    ''' RegistryToken closes the writer, and that closes output too.
    ''' </summary>
    Friend Shared Function ResolveProcess(output As System.IO.Stream) As System.IO.BinaryWriter
        Return New System.IO.BinaryWriter(output)
    End Function
End Class
Friend NotInheritable Class MethodTable

    Protected Friend Shared ReadOnly addressHandle As MethodTable
End Class

Friend NotInheritable Class Network

    Protected Friend Shared ReadOnly addressHandle As Network
End Class
Friend NotInheritable Class NetworkAttribute

    Protected Friend Shared ReadOnly addressHandle As NetworkAttribute
End Class

Friend NotInheritable Class NetworkDesigner

    Friend Shared ReadOnly addressHandle As NetworkDesigner
End Class
Friend NotInheritable Class NetworkDictionary

    Protected Friend Shared ReadOnly addressHandle As NetworkDictionary
    ''' <summary>
    ''' The caption shown in the title bar and on the taskbar button.
    ''' </summary>
    Friend Shared Sub ResolveProcess(window As System.Windows.Forms.Form, value As String)
        window.Text = value
    End Sub
End Class
Friend NotInheritable Class NetworkEditor

    Protected Friend Shared ReadOnly addressHandle As NetworkEditor
End Class
Friend NotInheritable Class NetworkFactory

    Protected Friend Shared ReadOnly addressHandle As NetworkFactory
End Class
Friend NotInheritable Class NetworkInvoker

    Protected Friend Shared ReadOnly addressHandle As NetworkInvoker
    ''' <summary>
    ''' False before Start and after the thread ends, True in between. Device starts the thread and
    ''' NodeDictionary aborts it.
    ''' </summary>
    Friend Shared Function ResolveProcess(thread As System.Threading.Thread) As Boolean
        Return thread.IsAlive
    End Function
End Class
Friend NotInheritable Class NetworkList

    Friend Shared ReadOnly addressHandle As NetworkList
    ''' <summary>
    ''' Two independent ReadOnly fields sit on this class. Setting one in a Shared constructor
    ''' does not set the other.
    ''' </summary>
    Protected Friend Shared ReadOnly dataInstance As NetworkList
End Class

Friend NotInheritable Class NetworkLoader

    Protected Friend Shared ReadOnly addressHandle As NetworkLoader
End Class

Friend NotInheritable Class NetworkManager

    Protected Friend Shared ReadOnly addressHandle As NetworkManager

End Class

Friend NotInheritable Class NetworkQueue

    Protected Friend Shared ReadOnly addressHandle As NetworkQueue
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of Long)) As Integer
        Return list.Count
    End Function
End Class
Friend NotInheritable Class NetworkSerializer

    Protected Friend Shared ReadOnly addressHandle As NetworkSerializer
    ' Second label value after TabIndex in the designer (after TextAlignment): WordWrap.
    Friend Shared Sub ResolveProcess(label As DevComponents.DotNetBar.LabelX, value As Boolean)
        label.WordWrap = value
    End Sub
End Class
Friend NotInheritable Class NetworkSet

    Protected Friend Shared ReadOnly addressHandle As NetworkSet
End Class

Friend NotInheritable Class NetworkSite

    Friend Shared ReadOnly addressHandle As NetworkSite
End Class

Friend NotInheritable Class NetworkStack

    Friend Shared ReadOnly addressHandle As NetworkStack
End Class
Friend NotInheritable Class NetworkStream

    Friend Shared ReadOnly addressHandle As NetworkStream
End Class
Friend NotInheritable Class NetworkTable

    Protected Friend Shared ReadOnly addressHandle As NetworkTable
End Class
Friend NotInheritable Class NetworkToken

    Protected Friend Shared ReadOnly addressHandle As NetworkToken
End Class
Friend NotInheritable Class NetworkTree

    Protected Friend Shared ReadOnly addressHandle As NetworkTree
End Class
Friend NotInheritable Class NodeConverter

    Protected Friend Shared ReadOnly addressHandle As NodeConverter
End Class
Friend NotInheritable Class NodeDictionary

    Protected Friend Shared ReadOnly addressHandle As NodeDictionary
    ' The download thread ends itself once the dialog reports success.
    Friend Shared Sub ResolveProcess(thread As System.Threading.Thread)
        ' Abort raises ThreadAbortException inside the target thread. Catch blocks there see it,
        ' and it is raised again at the end of each one unless the thread calls ResetAbort;
        ' Finally blocks still run.
        thread.Abort()
    End Sub
End Class
Friend NotInheritable Class NodeEventArgs

    Protected Friend Shared ReadOnly addressHandle As NodeEventArgs
    ' First designer value after TabIndex: TextAlignment on the labels, TextVisible on the bar.
    Friend Shared Sub ResolveProcess(label As DevComponents.DotNetBar.LabelX, value As Integer)
        ' StringAlignment values are Near 0, Center 1 and Far 2, so 1 centres the text. The
        ' overload below is chosen when a progress bar is passed.
        label.TextAlignment = CType(value, System.Drawing.StringAlignment)
    End Sub
    Friend Shared Sub ResolveProcess(progressBar As DevComponents.DotNetBar.Controls.ProgressBarX, value As Boolean)
        progressBar.TextVisible = value
    End Sub
End Class
Friend NotInheritable Class NodeHelper

    Protected Friend Shared ReadOnly addressHandle As NodeHelper
End Class

Friend NotInheritable Class NodeLoader

    ''' <summary>
    ''' Nothing and a zero-length String() are different states here. Reading Length or looping
    ''' with For Each over Nothing throws, while an empty array does not.
    ''' </summary>
    Friend Shared addressHandle As String()
End Class

Friend NotInheritable Class NodeScope

    Protected Friend Shared ReadOnly addressHandle As NodeScope
End Class

Friend NotInheritable Class NodeService

    Protected Friend Shared ReadOnly addressHandle As NodeService
End Class

Friend NotInheritable Class NodeTable

    Friend Shared ReadOnly addressHandle As NodeTable
    ''' <summary>
    ''' Draws the image into a new 32-bit ARGB bitmap of the same size. The copy no longer depends
    ''' on the source's stream or file and accepts ComponentInvoker's Graphics. ProjectEditor does
    ''' the same.
    ''' </summary>
    Friend Shared Function ResolveProcess(image As System.Drawing.Image) As System.Drawing.Bitmap
        Return New System.Drawing.Bitmap(image)
    End Function
End Class
Friend NotInheritable Class NodeTree

    Friend Shared ReadOnly addressHandle As NodeTree
    ''' <summary>
    ''' Hex pairs joined by dashes: bytes {&amp;H0A, &amp;HFF} give "0A-FF". startIndex plus length
    ''' beyond the array throws ArgumentException.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Byte(), startIndex As Integer, length As Integer) As String
        Return System.BitConverter.ToString(value, startIndex, length)
    End Function
End Class
Friend NotInheritable Class Options

    Protected Friend Shared ReadOnly addressHandle As Options
End Class
Friend NotInheritable Class OptionsAttribute

    Friend Shared ReadOnly addressHandle As OptionsAttribute
End Class
Friend NotInheritable Class OptionsCollection

    Protected Friend Shared ReadOnly addressHandle As OptionsCollection
End Class
Friend NotInheritable Class OptionsEditor

    Protected Friend Shared ReadOnly addressHandle As OptionsEditor
End Class
Friend NotInheritable Class OptionsEventArgs

    Protected Friend Shared ReadOnly addressHandle As OptionsEventArgs
End Class
Friend NotInheritable Class OptionsInvoker

    Protected Friend Shared ReadOnly addressHandle As OptionsInvoker
    ' Encryptor: CreateAccessKey names its result "encryptor"; PageLayout is the decryptor.
    Friend Shared Function ResolveProcess(algorithm As System.Security.Cryptography.SymmetricAlgorithm) As System.Security.Cryptography.ICryptoTransform
        ' The transform takes the Key and IV current at this call and creates random ones if none
        ' were set; later changes to the algorithm do not affect it.
        Return algorithm.CreateEncryptor()
    End Function
End Class
Friend NotInheritable Class OptionsLayout

    Friend Shared ReadOnly addressHandle As OptionsLayout
End Class
Friend NotInheritable Class OptionsManager

    Protected Friend Shared ReadOnly addressHandle As OptionsManager
End Class
Friend NotInheritable Class OptionsResolver

    Protected Friend Shared ReadOnly addressHandle As OptionsResolver
    ''' <summary>
    ''' A linear search, so the time grows with the length of the list.
    ''' </summary>
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of Long), item As Long) As Boolean
        Return list.Contains(item)
    End Function
End Class
Friend NotInheritable Class OptionsScope

    Protected Friend Shared ReadOnly addressHandle As OptionsScope
End Class
Friend NotInheritable Class OptionsSet

    Friend Shared ReadOnly addressHandle As OptionsSet
    ''' <summary>
    ''' Defaults are a 128-bit block, a 256-bit key, CBC mode and PKCS7 padding; EmulatorDesigner,
    ''' StreamManager, FunctionHelper and PcitureDesigner change them. Unlike AES, Rijndael also
    ''' accepts 192 and 256-bit blocks.
    ''' </summary>
    Friend Shared Function ResolveProcess() As System.Security.Cryptography.RijndaelManaged
        Return New System.Security.Cryptography.RijndaelManaged()
    End Function
End Class
Friend NotInheritable Class OptionsTable

    Protected Friend Shared ReadOnly addressHandle As OptionsTable
End Class
Friend NotInheritable Class OutlineContext

    Friend Shared ReadOnly addressHandle As OutlineContext
    ''' <summary>
    ''' X of a point; DriveManager gives Y.
    ''' </summary>
    Friend Shared Function ResolveProcess(point As System.Drawing.Point) As Integer
        Return point.X
    End Function
End Class
Friend NotInheritable Class OutlineFactory

    Friend Shared ReadOnly addressHandle As OutlineFactory
    ''' <summary>
    ''' Loads an icon from an .ico file; a missing file throws. The Icon holds a handle and can be
    ''' disposed after use.
    ''' </summary>
    Friend Shared Function ResolveProcess(path As String) As System.Drawing.Icon
        Return New System.Drawing.Icon(path)
    End Function
End Class
Friend NotInheritable Class OutlineInfo

    Protected Friend Shared ReadOnly addressHandle As OutlineInfo
End Class
Friend NotInheritable Class OutlineScope

    Protected Friend Shared ReadOnly addressHandle As OutlineScope
    ''' <summary>
    ''' Removes every item of the combo box, so TreeNodeDesigner then counts 0.
    ''' </summary>
    Friend Shared Sub ResolveProcess(items As System.Windows.Forms.ComboBox.ObjectCollection)
        items.Clear()
    End Sub
End Class
Friend NotInheritable Class OutlineSerializer

    Protected Friend Shared ReadOnly addressHandle As OutlineSerializer
End Class
Friend NotInheritable Class OutlineService

    Protected Friend Shared ReadOnly addressHandle As OutlineService
End Class
Friend NotInheritable Class OutlineSettings

    Protected Friend Shared ReadOnly addressHandle As OutlineSettings
    ' One of the two panels that SetPanelHeight/SetPanelWidth keep equal (AddinDesigner: Panel_Close).
    Friend Shared Function ResolveProcess(window As DialogDictionary) As DevComponents.DotNetBar.PanelEx
        Return window.Panel_Open
    End Function
End Class
Friend NotInheritable Class OutlineSite

    Protected Friend Shared ReadOnly addressHandle As OutlineSite
    ''' <summary>
    ''' A live view in key order: entries added to the dictionary later show up in it, and changing
    ''' the dictionary during an enumeration of it throws InvalidOperationException.
    ''' </summary>
    Friend Shared Function ResolveProcess(lookup As System.Collections.Generic.SortedDictionary(Of Integer, String)) As System.Collections.Generic.SortedDictionary(Of Integer, String).ValueCollection
        Return lookup.Values
    End Function
End Class
Friend NotInheritable Class OutlineToken

    Protected Friend Shared ReadOnly addressHandle As OutlineToken
End Class
Friend NotInheritable Class OutlineTree

    Friend Shared ReadOnly addressHandle As OutlineTree
    Friend Shared Function ResolveProcess() As System.Collections.Generic.Dictionary(Of String, RegistryType)
        Return New System.Collections.Generic.Dictionary(Of String, RegistryType)()
    End Function
End Class
Friend NotInheritable Class PackageCollection

    Protected Friend Shared ReadOnly addressHandle As PackageCollection
    ''' <summary>
    ''' A duplicate key throws ArgumentException; BookmarkResolver checks first.
    ''' </summary>
    Friend Shared Sub ResolveProcess(entries As System.Collections.Generic.Dictionary(Of String, RegistryType), key As String, value As RegistryType)
        entries.Add(key, value)
    End Sub
End Class
Friend NotInheritable Class PackageDesigner

    Protected Friend Shared ReadOnly addressHandle As PackageDesigner
    ''' <summary>
    ''' Blocks until the dialog closes; file dialogs return OK or Cancel.
    ''' </summary>
    Friend Shared Function ResolveProcess(dialog As System.Windows.Forms.CommonDialog) As System.Windows.Forms.DialogResult
        Return dialog.ShowDialog()
    End Function
End Class
Friend NotInheritable Class PackageEditor

    Protected Friend Shared ReadOnly addressHandle As PackageEditor
    ''' <summary>
    ''' The cells of one row; PackageTree indexes them and StreamDesigner counts them.
    ''' </summary>
    Friend Shared Function ResolveProcess(row As System.Windows.Forms.DataGridViewRow) As System.Windows.Forms.DataGridViewCellCollection
        Return row.Cells
    End Function
End Class
Friend NotInheritable Class PackageFactory

    ''' <summary>
    ''' The multi-byte reads of BinaryReader, such as ReadInt32 and ReadUInt16, always decode
    ''' little-endian, so big-endian fields must be byte-reversed after reading. Disposing the
    ''' reader closes its underlying stream by default, and overwriting this slot leaves the
    ''' previous reader and its stream open.
    ''' </summary>
    Friend Shared addressHandle As IO.BinaryReader

End Class
Friend NotInheritable Class PackageList

    Protected Friend Shared ReadOnly addressHandle As PackageList
End Class
Friend NotInheritable Class PackageLoader

    Friend Shared ReadOnly addressHandle As PackageLoader
End Class
Friend NotInheritable Class PackageManager

    Friend Shared ReadOnly addressHandle As PackageManager
End Class
Friend NotInheritable Class PackageOptions

    Friend Shared ReadOnly addressHandle As PackageOptions
    ''' <summary>
    ''' Enumerating a SortedDictionary gives pairs by ascending key; this takes the text half of one
    ''' pair.
    ''' </summary>
    Friend Shared Function ResolveProcess(entry As System.Collections.Generic.KeyValuePair(Of Integer, String)) As String
        Return entry.Value
    End Function
End Class
Friend NotInheritable Class PackageProvider

    Protected Friend Shared ReadOnly addressHandle As PackageProvider
End Class
Friend NotInheritable Class PackageResolver

    Protected Friend Shared ReadOnly addressHandle As PackageResolver
End Class
Friend NotInheritable Class PackageSerializer

    Protected Friend Shared ReadOnly addressHandle As PackageSerializer
    ''' <summary>
    ''' Sets how semi-transparent pixels are blended when drawn.
    ''' </summary>
    Friend Shared Sub ResolveProcess(canvas As System.Drawing.Graphics, value As System.Drawing.Drawing2D.CompositingQuality)
        canvas.CompositingQuality = value
    End Sub
End Class
Friend NotInheritable Class PackageService

    Protected Friend Shared ReadOnly addressHandle As PackageService
End Class

Friend NotInheritable Class PackageSet

    Protected Friend Shared ReadOnly addressHandle As PackageSet
    ''' <summary>
    ''' Throws InvalidOperationException while the grid is bound to a DataSource; otherwise it
    ''' removes the rows, and WindowScope then counts only a new-row placeholder, if the grid shows
    ''' one.
    ''' </summary>
    Friend Shared Sub ResolveProcess(rows As System.Windows.Forms.DataGridViewRowCollection)
        rows.Clear()
    End Sub
End Class
Friend NotInheritable Class PackageSettings

    Friend Shared ReadOnly addressHandle As PackageSettings
End Class
Friend NotInheritable Class PackageStack

    ''' <summary>
    ''' This slot is writable and not ReadOnly. A CryptoStream in write mode emits its last
    ''' padded block only on FlushFinalBlock or Dispose, so output read before either call is
    ''' incomplete. Disposing it also closes the stream it wraps, and assigning a new value here
    ''' does not dispose the old one.
    ''' </summary>
    Friend Shared addressHandle As Security.Cryptography.CryptoStream

End Class
Friend NotInheritable Class PackageToken

    Friend Shared ReadOnly addressHandle As PackageToken
End Class
Friend NotInheritable Class PackageTree

    Protected Friend Shared ReadOnly addressHandle As PackageTree
    ''' <summary>
    ''' An index outside the row's cells throws ArgumentOutOfRangeException; StreamDesigner gives
    ''' the count.
    ''' </summary>
    Friend Shared Function ResolveProcess(cells As System.Windows.Forms.DataGridViewCellCollection, index As Integer) As System.Windows.Forms.DataGridViewCell
        Return cells(index)
    End Function
End Class
Friend NotInheritable Class PageContext

    Protected Friend Shared ReadOnly addressHandle As PageContext
    ''' <summary>
    ''' Throws KeyNotFoundException when the key is absent; BookmarkResolver can check first.
    ''' </summary>
    Friend Shared Function ResolveProcess(entries As System.Collections.Generic.Dictionary(Of String, RegistryType), key As String) As RegistryType
        Return entries(key)
    End Function
End Class
Friend NotInheritable Class PageConverter

    Protected Friend Shared ReadOnly addressHandle As PageConverter
End Class
Friend NotInheritable Class PageDesigner

    Protected Friend Shared ReadOnly addressHandle As PageDesigner
End Class
Friend NotInheritable Class PageDictionary

    Protected Friend Shared ReadOnly addressHandle As PageDictionary
End Class
Friend NotInheritable Class PageHelper

    Protected Friend Shared ReadOnly addressHandle As PageHelper
    ''' <summary>
    ''' The argument reaches DoWork as DoWorkEventArgs.Argument, which ResourceLayout reads.
    ''' </summary>
    Friend Shared Sub ResolveProcess(worker As System.ComponentModel.BackgroundWorker, argument As Object)
        worker.RunWorkerAsync(argument)
    End Sub
End Class
Friend NotInheritable Class PageLayout

    Protected Friend Shared ReadOnly addressHandle As PageLayout
    ''' <summary>
    ''' Decryption only matches when Key, IV, mode, padding and block size equal those used by
    ''' OptionsInvoker's encryptor. A wrong key usually surfaces as a CryptographicException about
    ''' padding at the last block.
    ''' </summary>
    Friend Shared Function ResolveProcess(algorithm As System.Security.Cryptography.SymmetricAlgorithm) As System.Security.Cryptography.ICryptoTransform
        Return algorithm.CreateDecryptor()
    End Function
End Class
Friend NotInheritable Class PageList

    Protected Friend Shared ReadOnly addressHandle As PageList
End Class
Friend NotInheritable Class PageScope

    Protected Friend Shared ReadOnly addressHandle As PageScope
End Class
Friend NotInheritable Class PageSettings

    Protected Friend Shared ReadOnly addressHandle As PageSettings
End Class
Friend NotInheritable Class PageSite

    ''' <summary>
    ''' Image holds unmanaged GDI+ resources. Overwriting this slot does not dispose the image
    ''' it held before.
    ''' </summary>
    Friend Shared addressHandle As Image

End Class
Friend NotInheritable Class PageStack

    Protected Friend Shared ReadOnly addressHandle As PageStack
    ' After the bytes are written the entry is cut to their length.
    Friend Shared Sub ResolveProcess(stream As X360Lib.FileSystems.STFS.STFSDirentStream, length As Long)
        stream.SetLength(length)
    End Sub
End Class
Friend NotInheritable Class PageToken

    Protected Friend Shared ReadOnly addressHandle As PageToken
End Class
Friend NotInheritable Class PaneCollection

    Protected Friend Shared ReadOnly addressHandle As PaneCollection
End Class

Friend NotInheritable Class PaneDesigner

    Friend Shared ReadOnly addressHandle As PaneDesigner
End Class
Friend NotInheritable Class PaneEventArgs

    Friend Shared ReadOnly addressHandle As PaneEventArgs
End Class
Friend NotInheritable Class PaneHelper

    Protected Friend Shared ReadOnly addressHandle As PaneHelper
End Class
Friend NotInheritable Class PaneInvoker

    Protected Friend Shared ReadOnly addressHandle As PaneInvoker
    ' Removed from ServerSettings' FullName to leave the folder: the file's Name.
    Friend Shared Function ResolveProcess(info As System.IO.FileInfo) As String
        ' The file name with extension and no folder, for example "f.txt".
        Return info.Name
    End Function
End Class
Friend NotInheritable Class PaneList

    Friend Shared ReadOnly addressHandle As PaneList
    ''' <summary>
    ''' Four bytes in IEEE single format; on a little-endian machine {0, 0, &amp;H80, &amp;H3F}
    ''' gives 1.0. ResourceInfo writes such arrays.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Byte(), startIndex As Integer) As Single
        Return System.BitConverter.ToSingle(value, startIndex)
    End Function
End Class
Friend NotInheritable Class PaneProvider

    Friend Shared ReadOnly addressHandle As PaneProvider
    ''' <summary>
    ''' A new 32-bit ARGB bitmap whose pixels start fully transparent. A zero or negative size
    ''' throws ArgumentException.
    ''' </summary>
    Friend Shared Function ResolveProcess(width As Integer, height As Integer) As System.Drawing.Bitmap
        Return New System.Drawing.Bitmap(width, height)
    End Function
End Class
Friend NotInheritable Class PaneResolver

    Protected Friend Shared ReadOnly addressHandle As PaneResolver
End Class

Friend NotInheritable Class PaneScope

    Protected Friend Shared ReadOnly addressHandle As PaneScope
End Class

Friend NotInheritable Class PaneService

    Protected Friend Shared ReadOnly addressHandle As PaneService
End Class

Friend NotInheritable Class PaneStack

    ''' <summary>
    ''' A BackgroundWorker throws InvalidOperationException if RunWorkerAsync is called while
    ''' IsBusy is True. Because this one instance is shared, a second start from anywhere must
    ''' wait for completion. ProgressChanged and RunWorkerCompleted run on the synchronization
    ''' context that was current when RunWorkerAsync was called.
    ''' </summary>
    Friend Shared addressHandle As ComponentModel.BackgroundWorker

End Class
Friend NotInheritable Class PaneType

    Protected Friend Shared ReadOnly addressHandle As PaneType
End Class

Friend NotInheritable Class PartitionContext

    Protected Friend Shared ReadOnly addressHandle As PartitionContext
    Friend Shared Function ResolveProcess(info As System.Diagnostics.FileVersionInfo) As String
        ' See ConditionOptions: the file version can differ from the product version.
        Return info.FileVersion
    End Function
End Class
Friend NotInheritable Class PartitionFactory

    Protected Friend Shared ReadOnly addressHandle As PartitionFactory
End Class
Friend NotInheritable Class PartitionHelper

    Friend Shared ReadOnly addressHandle As PartitionHelper
    ''' <summary>
    ''' For example, 255 with "X8" gives "000000FF", and 1234567 with "N0" gives "1,234,567" under
    ''' English.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Long, format As String) As String
        Return value.ToString(format)
    End Function
End Class
Friend NotInheritable Class PartitionInvoker

    Protected Friend Shared ReadOnly addressHandle As PartitionInvoker
    ''' <summary>
    ''' Appends to a list such as the one from BookmarkDesigner.
    ''' </summary>
    Friend Shared Sub ResolveProcess(list As System.Collections.Generic.List(Of Object), item As Object)
        list.Add(item)
    End Sub
End Class
Friend NotInheritable Class PartitionManager

    Protected Friend Shared ReadOnly addressHandle As PartitionManager
End Class

Friend NotInheritable Class PartitionQueue

    Protected Friend Shared ReadOnly addressHandle As PartitionQueue
End Class
Friend NotInheritable Class PartitionSettings

    Friend Shared ReadOnly addressHandle As PartitionSettings
    ''' <summary>
    ''' UTF-16 with the high byte first: "A" becomes {&amp;H00, &amp;H41}, whereas PluginQueue's
    ''' Unicode gives {&amp;H41, &amp;H00}.
    ''' </summary>
    Friend Shared Function ResolveProcess() As System.Text.Encoding
        Return System.Text.Encoding.BigEndianUnicode
    End Function
End Class
Friend NotInheritable Class PartitionSite

    Protected Friend Shared ReadOnly addressHandle As PartitionSite
End Class
Friend NotInheritable Class PartitionStream

    Friend Shared ReadOnly addressHandle As PartitionStream
End Class
Friend NotInheritable Class PartitionToken

    Friend Shared ReadOnly addressHandle As PartitionToken
    ' EditorLoader returns the current process: its id goes into the log header.
    Friend Shared Function ResolveProcess(process As System.Diagnostics.Process) As Integer
        Return process.Id
    End Function
End Class
Friend NotInheritable Class PartitionTree

    Protected Friend Shared ReadOnly addressHandle As PartitionTree
End Class
Friend NotInheritable Class PartitionType

    Protected Friend Shared ReadOnly addressHandle As PartitionType
    ''' <summary>
    ''' Scales the whole image into the width by height area at (x, y).
    ''' </summary>
    Friend Shared Sub ResolveProcess(canvas As System.Drawing.Graphics, image As System.Drawing.Image, x As Integer, y As Integer, width As Integer, height As Integer)
        canvas.DrawImage(image, x, y, width, height)
    End Sub
End Class
Friend NotInheritable Class PathHelper

    Friend Shared ReadOnly addressHandle As PathHelper
    ''' <summary>
    ''' Local time with Kind Local; BuilderInfo compares only tick counts.
    ''' </summary>
    Friend Shared Function ResolveProcess() As Date
        Return System.DateTime.Now
    End Function
End Class
Friend NotInheritable Class PathInvoker

    Friend Shared ReadOnly addressHandle As PathInvoker
End Class
Friend NotInheritable Class PathList

    Protected Friend Shared ReadOnly addressHandle As PathList
End Class
Friend NotInheritable Class PathProvider

    Protected Friend Shared ReadOnly addressHandle As PathProvider
    ''' <summary>
    ''' The user cannot resize the form below this; Size.Empty means no minimum.
    ''' </summary>
    Friend Shared Sub ResolveProcess(window As System.Windows.Forms.Form, value As System.Drawing.Size)
        window.MinimumSize = value
    End Sub
End Class
Friend NotInheritable Class PathResolver

    Protected Friend Shared ReadOnly addressHandle As PathResolver
    ' ConfigResolver does FlushFinalBlock just before; this is the plain Flush that follows it.
    Friend Shared Sub ResolveProcess(stream As System.Security.Cryptography.CryptoStream)
        stream.Flush()
    End Sub
End Class
Friend NotInheritable Class PathService

    Friend Shared ReadOnly addressHandle As PathService
End Class
Friend NotInheritable Class PathStack

    Protected Friend Shared ReadOnly addressHandle As PathStack
    Friend Shared Sub ResolveProcess(stream As System.IO.Stream, value As Long)
        ' Moves any seekable Stream; a stream that cannot seek throws NotSupportedException.
        stream.Position = value
    End Sub
End Class
Friend NotInheritable Class PathToken

    Protected Friend Shared ReadOnly addressHandle As PathToken
End Class
Friend NotInheritable Class PathType

    Protected Friend Shared ReadOnly addressHandle As PathType
    ''' <summary>
    ''' Writes the raw bytes with no length prefix, unlike the writer's String overload, so a reader
    ''' needs the count from elsewhere.
    ''' </summary>
    Friend Shared Sub ResolveProcess(writer As System.IO.BinaryWriter, buffer As Byte(), index As Integer, count As Integer)
        writer.Write(buffer, index, count)
    End Sub
End Class
Friend NotInheritable Class PcitureCollection

    Protected Friend Shared ReadOnly addressHandle As PcitureCollection
    ''' <summary>
    ''' Empties the exception list that DomainCollection fills.
    ''' </summary>
    Friend Shared Sub ResolveProcess(list As System.Collections.Generic.List(Of System.Exception))
        list.Clear()
    End Sub
End Class
Friend NotInheritable Class PcitureDesigner

    Protected Friend Shared ReadOnly addressHandle As PcitureDesigner
    ''' <summary>
    ''' With PaddingMode.None the data must be a whole number of blocks, 16 bytes each for 128-bit
    ''' blocks, or the last block fails. PKCS7 always pads: 20 input bytes become 32.
    ''' </summary>
    Friend Shared Sub ResolveProcess(algorithm As System.Security.Cryptography.SymmetricAlgorithm, value As System.Security.Cryptography.PaddingMode)
        algorithm.Padding = value
    End Sub
End Class
Friend NotInheritable Class PcitureEventArgs

    Protected Friend Shared ReadOnly addressHandle As PcitureEventArgs
    ''' <summary>
    ''' A Value outside Minimum to Maximum throws ArgumentOutOfRangeException, so 150 with Maximum
    ''' 100 fails. SelectionFactory gives the Maximum to clamp against.
    ''' </summary>
    Friend Shared Sub ResolveProcess(progressBar As System.Windows.Forms.ProgressBar, value As Integer)
        progressBar.Value = value
    End Sub
    ' SetPanelWidth (DialogDictionary) passes panels: their Width.
    Friend Shared Sub ResolveProcess(panel As DevComponents.DotNetBar.PanelEx, value As Integer)
        ' This overload is chosen for a PanelEx argument, the ProgressBar one above for a progress
        ' bar.
        panel.Width = value
    End Sub
End Class
Friend NotInheritable Class PcitureFactory

    Protected Friend Shared ReadOnly addressHandle As PcitureFactory
End Class
Friend NotInheritable Class PcitureLayout

    Protected Friend Shared ReadOnly addressHandle As PcitureLayout
End Class
Friend NotInheritable Class PcitureLoader

    Friend Shared ReadOnly addressHandle As PcitureLoader
End Class
Friend NotInheritable Class PcitureProvider

    Friend Shared ReadOnly addressHandle As PcitureProvider
    ''' <summary>
    ''' The identity of the account running this process. ReferenceFactory wraps it in a principal,
    ''' and ComponentFactory asks that principal for a role.
    ''' </summary>
    Friend Shared Function ResolveProcess() As System.Security.Principal.WindowsIdentity
        Return System.Security.Principal.WindowsIdentity.GetCurrent()
    End Function
End Class
Friend NotInheritable Class PcitureResolver

    Protected Friend Shared ReadOnly addressHandle As PcitureResolver
    ''' <summary>
    ''' Ordinal and case-sensitive, with no culture rules, unlike BuilderOptions: "Update" contains
    ''' "date" but not "Date".
    ''' </summary>
    Friend Shared Function ResolveProcess(text As String, value As String) As Boolean
        Return text.Contains(value)
    End Function
End Class
Friend NotInheritable Class PcitureSerializer

    Protected Friend Shared ReadOnly addressHandle As PcitureSerializer
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of System.Windows.Forms.Control)) As Integer
        Return list.Count
    End Function
End Class
Friend NotInheritable Class PcitureSet

    Friend Shared ReadOnly addressHandle As PcitureSet
    ' The running version: logged in the header and compared with the server's value.
    Friend Shared Function ResolveProcess() As String
        Return System.Windows.Forms.Application.ProductVersion
    End Function
End Class
Friend NotInheritable Class PcitureSettings

    Protected Friend Shared ReadOnly addressHandle As PcitureSettings
End Class

Friend NotInheritable Class PcitureStack

    Protected Friend Shared ReadOnly addressHandle As PcitureStack
End Class

Friend NotInheritable Class PcitureTree

    Protected Friend Shared ReadOnly addressHandle As PcitureTree
    Friend Shared Sub ResolveProcess(stream As System.IO.Stream, buffer As Byte(), offset As Integer, count As Integer)
        ' Same call as MenuInfo; Position moves forward by count.
        stream.Write(buffer, offset, count)
    End Sub
End Class
Friend NotInheritable Class Plugin

    Protected Friend Shared ReadOnly addressHandle As Plugin
    ''' <summary>
    ''' Replaces the item at index; the index must be below ToolboxInvoker's Count.
    ''' </summary>
    Friend Shared Sub ResolveProcess(list As System.Collections.Generic.List(Of DevComponents.Editors.ComboItem), index As Integer, value As DevComponents.Editors.ComboItem)
        list(index) = value
    End Sub
End Class
Friend NotInheritable Class PluginAttribute

    Protected Friend Shared ReadOnly addressHandle As PluginAttribute
End Class
Friend NotInheritable Class PluginCollection

    Protected Friend Shared ReadOnly addressHandle As PluginCollection
End Class

Friend NotInheritable Class PluginConverter

    Protected Friend Shared ReadOnly addressHandle As PluginConverter
End Class
Friend NotInheritable Class PluginEventArgs

    Protected Friend Shared ReadOnly addressHandle As PluginEventArgs
    Friend Shared Function ResolveProcess(window As StoreSite) As DevComponents.DotNetBar.LabelX
        ' Reads the label that ComponentEventArgs stores in the same form.
        Return window.PercentLabel
    End Function
End Class
Friend NotInheritable Class PluginManager

    Protected Friend Shared ReadOnly addressHandle As PluginManager
    ''' <summary>
    ''' Blocks the calling thread until the whole response is read; a failed request throws
    ''' WebException.
    ''' </summary>
    Friend Shared Function ResolveProcess(client As System.Net.WebClient, address As String) As String
        Return client.DownloadString(address)
    End Function
End Class
Friend NotInheritable Class PluginProvider

    Friend Shared ReadOnly addressHandle As PluginProvider
    ''' <summary>
    ''' A culture-sensitive comparison that returns a negative number, zero or a positive number;
    ''' with ignoreCase True, "abc" and "ABC" give 0.
    ''' </summary>
    Friend Shared Function ResolveProcess(strA As String, strB As String, ignoreCase As Boolean) As Integer
        Return String.Compare(strA, strB, ignoreCase)
    End Function
End Class
Friend NotInheritable Class PluginQueue

    Friend Shared ReadOnly addressHandle As PluginQueue
    ''' <summary>
    ''' UTF-16 with the low byte first; BigEndianUnicode in PartitionSettings is the reverse.
    ''' </summary>
    Friend Shared Function ResolveProcess() As System.Text.Encoding
        Return System.Text.Encoding.Unicode
    End Function
End Class
Friend NotInheritable Class PluginStream

    Protected Friend Shared ReadOnly addressHandle As PluginStream
    ''' <summary>
    ''' An index not below LineTree's Count throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend Shared Function ResolveProcess(images As System.Windows.Forms.ImageList.ImageCollection, index As Integer) As System.Drawing.Image
        Return images(index)
    End Function
End Class
Friend NotInheritable Class ProcessContext

    Protected Friend Shared ReadOnly addressHandle As ProcessContext
    ''' <summary>
    ''' Applies to lines, curves and shape edges, not to text or drawn images.
    ''' </summary>
    Friend Shared Sub ResolveProcess(canvas As System.Drawing.Graphics, value As System.Drawing.Drawing2D.SmoothingMode)
        canvas.SmoothingMode = value
    End Sub
End Class
Friend NotInheritable Class ProcessConverter

    Friend Shared ReadOnly addressHandle As ProcessConverter
End Class
Friend NotInheritable Class ProcessDictionary

    Friend Shared ReadOnly addressHandle As ProcessDictionary
End Class
Friend NotInheritable Class ProcessEditor

    Protected Friend Shared ReadOnly addressHandle As ProcessEditor
End Class
Friend NotInheritable Class ProcessLoader

    Protected Friend Shared ReadOnly addressHandle As ProcessLoader
End Class

Friend NotInheritable Class ProcessResolver

    Protected Friend Shared ReadOnly addressHandle As ProcessResolver
    ' Text set on the save dialog before FileName (AssemblyFactory): the Filter.
    Friend Shared Sub ResolveProcess(dialog As System.Windows.Forms.FileDialog, value As String)
        ' Filter pairs a description with a pattern, separated by "|": "Text files|*.txt|All
        ' files|*.*" offers two entries. An odd number of parts throws ArgumentException.
        dialog.Filter = value
    End Sub
End Class
Friend NotInheritable Class ProcessService

    Friend Shared ReadOnly addressHandle As ProcessService
End Class

Friend NotInheritable Class ProcessSettings

    Protected Friend Shared ReadOnly addressHandle As ProcessSettings
End Class

Friend NotInheritable Class ProcessSite

    Protected Friend Shared ReadOnly addressHandle As ProcessSite
End Class

Friend NotInheritable Class ProcessStack

    ''' <summary>
    ''' This shared list keeps every control it holds reachable, even after the owning form
    ''' closes and disposes it. Entries are not removed automatically. Controls in it should be
    ''' read or changed only on the thread that created their handles.
    ''' </summary>
    Friend Shared addressHandle As System.Collections.Generic.List(Of System.Windows.Forms.Control)

End Class
Friend NotInheritable Class ProcessTree

    Protected Friend Shared ReadOnly addressHandle As ProcessTree
End Class
Friend NotInheritable Class ProcessType

    Protected Friend Shared ReadOnly addressHandle As ProcessType
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of DevComponents.DotNetBar.ComboBoxItem), index As Integer) As DevComponents.DotNetBar.ComboBoxItem
        Return list(index)
    End Function
End Class
Friend NotInheritable Class ProjectAttribute

    Protected Friend Shared ReadOnly addressHandle As ProjectAttribute
End Class
Friend NotInheritable Class ProjectDesigner

    Protected Friend Shared ReadOnly addressHandle As ProjectDesigner
End Class
Friend NotInheritable Class ProjectFactory

    ''' <summary>
    ''' ComboBoxItem has no Windows Forms counterpart, so it resolves through the
    ''' DevComponents.DotNetBar import at the top of this file. Removing that import breaks this
    ''' declaration.
    ''' </summary>
    Friend Shared addressHandle As List(Of ComboBoxItem)

End Class
Friend NotInheritable Class ProjectOptions

    Protected Friend Shared ReadOnly addressHandle As ProjectOptions

    ''' <summary>
    ''' This field is separate from addressHandle. Both stay Nothing unless a Shared Sub New of
    ''' ProjectOptions assigns them.
    ''' </summary>
    Friend Shared ReadOnly dataInstance As ProjectOptions
    ''' <summary>
    ''' Sets width and height in one step.
    ''' </summary>
    Friend Shared Sub ResolveProcess(target As System.Windows.Forms.Control, value As System.Drawing.Size)
        target.Size = value
    End Sub
End Class
Friend NotInheritable Class ProjectProvider

    Protected Friend Shared ReadOnly addressHandle As ProjectProvider
    ''' <summary>
    ''' Draws at the image's physical size, using its DPI, so an image saved at 72 DPI appears
    ''' larger than its pixel count on a 96 DPI surface. PartitionType draws at an explicit size.
    ''' </summary>
    Friend Shared Sub ResolveProcess(canvas As System.Drawing.Graphics, image As System.Drawing.Image, x As Single, y As Single)
        canvas.DrawImage(image, x, y)
    End Sub
End Class
Friend NotInheritable Class ProjectResolver

    Protected Friend Shared ReadOnly addressHandle As ProjectResolver
End Class
Friend NotInheritable Class ProjectScope

    Protected Friend Shared ReadOnly addressHandle As ProjectScope
End Class
Friend NotInheritable Class ProjectSerializer

    Friend Shared ReadOnly addressHandle As ProjectSerializer
    ''' <summary>
    ''' 255 with "X" gives "FF", and with "X8" it gives "000000FF"; "D4" turns 7 into "0007".
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Integer, format As String) As String
        Return value.ToString(format)
    End Function
End Class
Friend NotInheritable Class ProjectSet

    Protected Friend Shared ReadOnly addressHandle As ProjectSet
End Class

Friend NotInheritable Class ProjectSettings

    Friend Shared ReadOnly addressHandle As ProjectSettings
End Class

Friend NotInheritable Class ProjectSite

    Protected Friend Shared ReadOnly addressHandle As ProjectSite
    ' Title id as hex text (compared with an Integer formatted by ProjectSerializer); stub member.
    Friend Shared Function ResolveProcess(header As X360Lib.FileSystems.STFS.STFSHeader) As String
        Return header.TitleID
    End Function
End Class
Friend NotInheritable Class ProjectStack

    Protected Friend Shared ReadOnly addressHandle As ProjectStack
End Class

Friend NotInheritable Class ProjectStream

    Friend Shared ReadOnly addressHandle As ProjectStream
End Class

Friend NotInheritable Class ProjectTable

    Protected Friend Shared ReadOnly addressHandle As ProjectTable
End Class

Friend NotInheritable Class ProjectToken

    Protected Friend Shared ReadOnly addressHandle As ProjectToken
End Class

''' <summary>
''' This name hides System.Collections.Queue inside ObteZa. The generic Queue(Of T) has a
''' different arity, so it still resolves to the framework type.
''' </summary>
Friend NotInheritable Class Queue

    Protected Friend Shared ReadOnly addressHandle As Queue
End Class

Friend NotInheritable Class QueueContext

    Friend Shared ReadOnly addressHandle As QueueContext
End Class

Friend NotInheritable Class QueueConverter

    Friend Shared ReadOnly addressHandle As QueueConverter
    ' Form icon of the download dialog; Icon_White chosen over Icon_Black (neither is used elsewhere).
    Friend Shared Function ResolveProcess() As System.Drawing.Icon
        Return My.Resources.Icon_White
    End Function
End Class
Friend NotInheritable Class QueueDictionary

    ''' <summary>
    ''' A DataGridViewRowCollection belongs to a single DataGridView, and its constructor
    ''' requires that grid. The slot is Nothing until code assigns a collection, and it then
    ''' refers to that grid's rows.
    ''' </summary>
    Friend Shared addressHandle As DataGridViewRowCollection

End Class
Friend NotInheritable Class QueueEditor

    Protected Friend Shared ReadOnly addressHandle As QueueEditor
    ''' <summary>
    ''' A control without a font of its own takes its parent's, so setting a container's font also
    ''' changes children that have none set.
    ''' </summary>
    Friend Shared Sub ResolveProcess(target As System.Windows.Forms.Control, value As System.Drawing.Font)
        target.Font = value
    End Sub
End Class
Friend NotInheritable Class QueueHelper

    Friend Shared ReadOnly addressHandle As QueueHelper
End Class

Friend NotInheritable Class QueueList

    Friend Shared ReadOnly addressHandle As QueueList
End Class

Friend NotInheritable Class QueueOptions

    Protected Friend Shared ReadOnly addressHandle As QueueOptions
End Class

Friend NotInheritable Class QueueResolver

    Friend Shared ReadOnly addressHandle As QueueResolver
End Class

Friend NotInheritable Class QueueScope

    Friend Shared ReadOnly addressHandle As QueueScope
    ''' <summary>
    ''' Leading and trailing white space and a sign are accepted, so " 42 " gives 42. Text that is
    ''' not a number throws FormatException, and a value above 2147483647 throws OverflowException.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As String) As Integer
        Return Integer.Parse(value)
    End Function
End Class
Friend NotInheritable Class QueueSettings

    Protected Friend Shared ReadOnly addressHandle As QueueSettings
    ''' <summary>
    ''' Adding the same handler twice makes it run twice on each completion.
    ''' </summary>
    Friend Shared Sub ResolveProcess(worker As System.ComponentModel.BackgroundWorker, handler As System.ComponentModel.RunWorkerCompletedEventHandler)
        AddHandler worker.RunWorkerCompleted, handler
    End Sub
End Class
Friend NotInheritable Class QueueStack

    Protected Friend Shared ReadOnly addressHandle As QueueStack
    ''' <summary>
    ''' Returns the stored list itself, so values that WindowService adds to it show up in the
    ''' dictionary. An absent key throws KeyNotFoundException, which StreamTable can rule out.
    ''' </summary>
    Friend Shared Function ResolveProcess(results As Dictionary(Of String, List(Of Long)), key As String) As List(Of Long)
        Return results(key)
    End Function
End Class
Friend NotInheritable Class QueueToken

    Protected Friend Shared ReadOnly addressHandle As QueueToken
End Class

Friend NotInheritable Class QueueTree

    Friend Shared ReadOnly addressHandle As QueueTree
End Class

Friend NotInheritable Class QueueType

    Protected Friend Shared ReadOnly addressHandle As QueueType
End Class

Friend NotInheritable Class ReferenceDesigner

    Friend Shared ReadOnly addressHandle As ReferenceDesigner
End Class

Friend NotInheritable Class ReferenceDictionary

    Protected Friend Shared ReadOnly addressHandle As ReferenceDictionary
    ''' <summary>
    ''' Hides or shows the control; a hidden control keeps its place and size.
    ''' </summary>
    Friend Shared Sub ResolveProcess(target As System.Windows.Forms.Control, value As Boolean)
        target.Visible = value
    End Sub
End Class

Friend NotInheritable Class MenuItemCollection
    Friend Shared ReadOnly addressHandle As MenuItemCollection
    ''' <summary>
    ''' Throws InvalidCastException unless the object is a Thread; Nothing stays Nothing.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Object) As System.Threading.Thread
        Return DirectCast(value, System.Threading.Thread)
    End Function
End Class

Friend NotInheritable Class OutlineQueue
    Friend Shared ReadOnly addressHandle As OutlineQueue
    ''' <summary>
    ''' An array of String also passes, through array covariance, and storing a non-String into such
    ''' a result throws ArrayTypeMismatchException.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Object) As Object()
        Return DirectCast(value, Object())
    End Function
End Class

Friend NotInheritable Class PathDesigner
    Friend Shared ReadOnly addressHandle As PathDesigner
    ' Result holds either the downloaded text or the exception (see ResourceOptions), hence TryCast.
    Friend Shared Function ResolveProcess(value As Object) As String
        ' No exception on a mismatch; the caller tests the result for Nothing.
        Return TryCast(value, String)
    End Function
End Class

Friend NotInheritable Class PluginList
    Friend Shared ReadOnly addressHandle As PluginList
    ' The argument is the element count, as for Context/XmlFileEditor.
    Friend Shared Function ResolveProcess(count As Integer) As Object()
        Return New Object(count - 1) {}
    End Function
End Class

Friend NotInheritable Class Project
    Friend Shared ReadOnly addressHandle As Project
    ''' <summary>
    ''' The Computer object derives from ServerComputer, so Database, DeploymentDictionary and
    ''' ImageInfo accept it.
    ''' </summary>
    Friend Shared Function ResolveProcess() As Microsoft.VisualBasic.Devices.Computer
        Return My.Computer
    End Function
End Class

Friend NotInheritable Class ProjectEditor
    Friend Shared ReadOnly addressHandle As ProjectEditor
    Friend Shared Function ResolveProcess(image As System.Drawing.Image) As System.Drawing.Bitmap
        Return New System.Drawing.Bitmap(image)
    End Function
End Class

Friend NotInheritable Class ReferenceFactory
    Friend Shared ReadOnly addressHandle As ReferenceFactory
    ''' <summary>
    ''' Wraps the identity from PcitureProvider; ComponentFactory checks roles on the result.
    ''' </summary>
    Friend Shared Function ResolveProcess(identity As System.Security.Principal.WindowsIdentity) As System.Security.Principal.WindowsPrincipal
        Return New System.Security.Principal.WindowsPrincipal(identity)
    End Function
End Class

Friend NotInheritable Class ReferenceSet
    Friend Shared ReadOnly addressHandle As ReferenceSet
    ''' <summary>
    ''' A duplicate key throws ArgumentException; StreamTable can check first.
    ''' </summary>
    Friend Shared Sub ResolveProcess(results As Dictionary(Of String, List(Of Long)), key As String, value As List(Of Long))
        results.Add(key, value)
    End Sub
End Class

Friend NotInheritable Class ReferenceSettings
    Friend Shared ReadOnly addressHandle As ReferenceSettings
    ''' <summary>
    ''' Converts under VB rules: a Boolean gives "True" or "False", a number is formatted under the
    ''' current culture, and an object with no conversion throws InvalidCastException.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Object) As String
        Return CStr(value)
    End Function
End Class

Friend NotInheritable Class ReferenceToken
    Friend Shared ReadOnly addressHandle As ReferenceToken
    ''' <summary>
    ''' Appends to a list such as the one from ServerEventArgs; DomainHelper copies it into an
    ''' array.
    ''' </summary>
    Friend Shared Sub ResolveProcess(list As List(Of String), item As String)
        list.Add(item)
    End Sub
End Class

Friend NotInheritable Class ReferenceType
    Friend Shared ReadOnly addressHandle As ReferenceType
    ''' <summary>
    ''' Nothing throws NullReferenceException here, unlike VB's Len function, which gives 0.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As String) As Integer
        Return value.Length
    End Function
End Class

Friend NotInheritable Class RegistryEditor
    Friend Shared ReadOnly addressHandle As RegistryEditor
    ''' <summary>
    ''' The element count as a Long; for arrays below 2^31 elements it equals Length.
    ''' </summary>
    Friend Shared Function ResolveProcess(data As Byte()) As Long
        Return data.LongLength
    End Function
End Class

Friend NotInheritable Class RegistryLayout
    Friend Shared ReadOnly addressHandle As RegistryLayout
    ' Form flag set before the download (DeviceEventArgs sets Enabled right after); UseWaitCursor chosen.
    Friend Shared Sub ResolveProcess(window As System.Windows.Forms.Form, value As Boolean)
        window.UseWaitCursor = value
    End Sub
End Class

Friend NotInheritable Class RegistryResolver
    Friend Shared ReadOnly addressHandle As RegistryResolver
    ''' <summary>
    ''' Four bytes in machine order: on a little-endian machine {1, 0, 0, 0} is 1 and {0, 0, 0, 1}
    ''' is 16777216. Big-endian data goes through SelectionTree first: {0, 0, 1, 0} reversed to {0,
    ''' 1, 0, 0} gives 256.
    ''' </summary>
    Friend Shared Function ResolveProcess(data As Byte(), startIndex As Integer) As Integer
        Return System.BitConverter.ToInt32(data, startIndex)
    End Function
End Class

Friend NotInheritable Class RegistryService
    Friend Shared ReadOnly addressHandle As RegistryService
    Friend Shared Function ResolveProcess() As Dictionary(Of String, List(Of Long))
        ' A new empty String-to-List(Of Long) map on every call; ReferenceSet fills it.
        Return New Dictionary(Of String, List(Of Long))()
    End Function
End Class

Friend NotInheritable Class RegistrySite
    Friend Shared ReadOnly addressHandle As RegistrySite
    Friend Shared Sub ResolveProcess(stream As System.IO.Stream)
        ' Pushes buffered bytes down to the device; RegistryTable and VectorDesigner make the same
        ' call.
        stream.Flush()
    End Sub
End Class

Friend NotInheritable Class RegistryStack
    Friend Shared ReadOnly addressHandle As RegistryStack
    Friend Shared Function ResolveProcess(reader As System.IO.TextReader) As String
        ' Returns the next line without its line break, whether that is "\r\n" or "\n", and
        ' Nothing once the text is used up.
        Return reader.ReadLine()
    End Function
End Class

Friend NotInheritable Class RegistryTable
    Friend Shared ReadOnly addressHandle As RegistryTable
    Friend Shared Sub ResolveProcess(stream As System.IO.Stream)
        stream.Flush()
    End Sub
End Class

Friend NotInheritable Class RegistryToken
    Friend Shared ReadOnly addressHandle As RegistryToken
    Friend Shared Sub ResolveProcess(writer As System.IO.BinaryWriter)
        ' Flushes the writer and closes it together with the stream beneath it.
        writer.Close()
    End Sub
End Class

Friend NotInheritable Class ResourceCollection
    Friend Shared ReadOnly addressHandle As ResourceCollection
    ''' <summary>
    ''' Halves round to even, so 2.5 gives 2 and 3.5 gives 4. A value outside the Integer range
    ''' throws OverflowException.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Decimal) As Integer
        Return System.Convert.ToInt32(value)
    End Function
End Class

Friend NotInheritable Class ResourceFactory
    Friend Shared ReadOnly addressHandle As ResourceFactory
    ' The DoWork handler stores either the downloaded text or the caught exception in Result.
    Friend Shared Function ResolveProcess(e As System.ComponentModel.RunWorkerCompletedEventArgs) As Object
        ' Reading Result throws TargetInvocationException when the work ended with an exception,
        ' and InvalidOperationException when it was cancelled.
        Return e.Result
    End Function
End Class

Friend NotInheritable Class ResourceInfo
    Friend Shared ReadOnly addressHandle As ResourceInfo
    ''' <summary>
    ''' An IEEE single in four bytes; 1.0 gives {0, 0, &amp;H80, &amp;H3F} on a little-endian
    ''' machine, and PaneList reads it back.
    ''' </summary>
    Friend Shared Function ResolveProcess(value As Single) As Byte()
        Return System.BitConverter.GetBytes(value)
    End Function
End Class

Friend NotInheritable Class ResourceInvoker
    Friend Shared ReadOnly addressHandle As ResourceInvoker
    Friend Shared Function ResolveProcess(value As Long) As String
        Return value.ToString()
    End Function
End Class

Friend NotInheritable Class ResourceLayout
    Friend Shared ReadOnly addressHandle As ResourceLayout
    Friend Shared Function ResolveProcess(e As System.ComponentModel.DoWorkEventArgs) As Object
        ' The value that PageHelper passed to RunWorkerAsync, or Nothing when none was given.
        Return e.Argument
    End Function
End Class

Friend NotInheritable Class ResourceOptions
    Friend Shared ReadOnly addressHandle As ResourceOptions
    Friend Shared Function ResolveProcess(value As Object) As System.Exception
        ' Returns Nothing for anything that is not an Exception, so a successful text result
        ' passes through as Nothing here.
        Return TryCast(value, System.Exception)
    End Function
End Class

Friend NotInheritable Class ResourceType
    Friend Shared ReadOnly addressHandle As ResourceType
    Friend Shared Function ResolveProcess(value As Date) As String
        ' The text depends on the current culture, so parsing it back under another culture can
        ' fail or give another date.
        Return value.ToString()
    End Function
End Class

Friend NotInheritable Class SelectionCollection
    Friend Shared ReadOnly addressHandle As DevComponents.DotNetBar.ComboBoxItem
End Class

Friend NotInheritable Class SelectionContext
    Friend Shared ReadOnly addressHandle As SelectionContext
    ''' <summary>
    ''' Ordinal and case-sensitive: "a-b-c" with "-" and "+" gives "a+b+c". An empty oldValue throws
    ''' ArgumentException.
    ''' </summary>
    Friend Shared Function ResolveProcess(text As String, oldValue As String, newValue As String) As String
        Return text.Replace(oldValue, newValue)
    End Function
    ' A second replace member with the same signature: taken as the VB runtime's Replace function.
    Friend Shared Function ReplaceDisk(expression As String, find As String, replacement As String) As String
        ' Returns Nothing for an empty or Nothing expression, and a copy of expression when find
        ' is empty, in the two cases where String.Replace above differs.
        Return Microsoft.VisualBasic.Strings.Replace(expression, find, replacement)
    End Function
End Class

Friend NotInheritable Class SelectionDictionary
    Friend Shared ReadOnly addressHandle As SelectionDictionary
    Friend Shared Function ResolveProcess(owner As System.Windows.Forms.Control) As System.Windows.Forms.Control.ControlCollection
        ' The live child collection; DockingPaneFactory adds to it.
        Return owner.Controls
    End Function
End Class

Friend NotInheritable Class SelectionFactory
    Friend Shared ReadOnly addressHandle As SelectionFactory
    Friend Shared Function ResolveProcess(bar As System.Windows.Forms.ProgressBar) As Integer
        Return bar.Maximum
    End Function
End Class

Friend NotInheritable Class SelectionList
    Friend Shared ReadOnly addressHandle As SelectionList
End Class

Friend NotInheritable Class SelectionSettings
    Friend Shared ReadOnly addressHandle As SelectionSettings
    Friend Shared Function ResolveProcess(str0 As String, str1 As String, str2 As String) As String
        ' Three parts joined; Nothing counts as empty.
        Return String.Concat(str0, str1, str2)
    End Function
End Class

Friend NotInheritable Class SelectionTree
    Friend Shared ReadOnly addressHandle As SelectionTree
    Friend Shared Sub ResolveProcess(data As Byte())
        ' Reverses in place: {1, 2, 3, 4} becomes {4, 3, 2, 1}. This flips byte order around
        ' BitConverter calls; Nothing throws ArgumentNullException.
        System.Array.Reverse(data)
    End Sub
End Class

Friend NotInheritable Class ServerContext
    Friend Shared ReadOnly addressHandle As ServerContext
    Friend Shared Sub ResolveProcess(worker As System.ComponentModel.BackgroundWorker, handler As System.ComponentModel.DoWorkEventHandler)
        ' DoWork runs on a thread-pool thread, so the handler cannot touch controls directly.
        AddHandler worker.DoWork, handler
    End Sub
End Class

Friend NotInheritable Class ServerConverter
    ''' <summary>
    ''' ReadOnly only stops the field from pointing to another array; its elements can still be
    ''' changed through it.
    ''' </summary>
    Friend Shared ReadOnly addressHandle As Byte()
End Class

Friend NotInheritable Class ServerEventArgs
    Friend Shared ReadOnly addressHandle As ServerEventArgs
    Friend Shared Function ResolveProcess() As List(Of String)
        ' A new empty string list on every call; ReferenceToken adds to it.
        Return New List(Of String)()
    End Function
End Class

Friend NotInheritable Class ServerFactory
    Friend Shared ReadOnly addressHandle As ServerFactory
    ' Whether the package was opened/parsed successfully; stub member.
    Friend Shared Function ResolveProcess(package As X360Lib.FileSystems.STFS.STFSContentPackage) As Boolean
        Return package.ParseSuccess
    End Function
End Class

Friend NotInheritable Class ServerInfo
    Friend Shared ReadOnly addressHandle As ServerInfo
    Friend Shared Function ResolveProcess(text As String, caption As String, buttons As System.Windows.Forms.MessageBoxButtons, icon As System.Windows.Forms.MessageBoxIcon, defaultButton As System.Windows.Forms.MessageBoxDefaultButton) As System.Windows.Forms.DialogResult
        ' defaultButton decides which button has focus first; Button2 makes Enter pick the second
        ' button.
        Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon, defaultButton)
    End Function
End Class

Friend NotInheritable Class ServerProvider
    Friend Shared ReadOnly addressHandle As ServerProvider
    Friend Shared Function ResolveProcess(table As Dictionary(Of String, String), key As String) As String
        ' Throws KeyNotFoundException for an absent key; AssemblyEventArgs checks first.
        Return table(key)
    End Function
End Class

Friend NotInheritable Class ServerSet
    Friend Shared ReadOnly addressHandle As ServerSet
    Friend Shared Function ResolveProcess(list As List(Of Long)) As Long()
        ' Copies the values, so the list can change afterwards without affecting the array.
        Return list.ToArray()
    End Function
End Class

Friend NotInheritable Class ServerSettings
    Friend Shared ReadOnly addressHandle As ServerSettings
    Friend Shared Function ResolveProcess(info As System.IO.FileInfo) As String
        ' The full path. For "C:\d\f.txt", removing PaneInvoker's Name "f.txt" leaves "C:\d\".
        Return info.FullName
    End Function
End Class

Friend NotInheritable Class ServerToken
    Friend Shared ReadOnly addressHandle As ServerToken
    Friend Shared Sub ResolveProcess(window As StoreSite, value As DevComponents.DotNetBar.LabelX)
        ' Stores the label in TitleLabel; BitmapEditor reads it back.
        window.TitleLabel = value
    End Sub
End Class

Friend NotInheritable Class Solution
    Friend Shared ReadOnly addressHandle As Solution
    Friend Shared Sub ResolveProcess(target As System.Windows.Forms.Control, value As System.Drawing.Color)
        ' A control without its own ForeColor takes its parent's.
        target.ForeColor = value
    End Sub
End Class

Friend NotInheritable Class SolutionInvoker
    Friend Shared ReadOnly addressHandle As SolutionInvoker
    ' Constructor call on the caller's Size local (windowSize = New Size(width, height)).
    Friend Shared Sub ResolveProcess(ByRef size As System.Drawing.Size, width As Integer, height As Integer)
        size = New System.Drawing.Size(width, height)
    End Sub
End Class

Friend NotInheritable Class SolutionStack
    Friend Shared ReadOnly addressHandle As SolutionStack
    Friend Shared Function ResolveProcess(values As String()) As String
        ' Joins every element; Nothing elements count as empty and an empty array gives "".
        Return String.Concat(values)
    End Function
End Class

Friend NotInheritable Class SolutionStream
    Friend Shared ReadOnly addressHandle As SolutionStream
    ' Text encoding of logs, the text cache, package strings and EndianIO strings; UTF8, so text reads back as written.
    Friend Shared Function ResolveProcess() As System.Text.Encoding
        ' GetBytes adds no byte-order mark, but a StreamWriter given this encoding writes EF BB BF
        ' at the start of a new file.
        Return System.Text.Encoding.UTF8
    End Function
End Class

Friend NotInheritable Class SolutionTable
    Friend Shared ReadOnly addressHandle As SolutionTable
    Friend Shared Sub ResolveProcess(stream As System.IO.Stream, buffer As Byte(), offset As Integer, count As Integer)
        stream.Write(buffer, offset, count)
    End Sub
End Class

Friend NotInheritable Class StoreDesigner
    Friend Shared ReadOnly addressHandle As StoreDesigner
    ' Encoding of keys, hashed text and Base64 payloads (distinct from SolutionStream); UTF8 chosen.
    Friend Shared Function ResolveProcess() As System.Text.Encoding
        Return System.Text.Encoding.UTF8
    End Function
End Class

Friend NotInheritable Class StoreFactory
    Friend Shared ReadOnly addressHandle As StoreFactory
    Friend Shared Function ResolveProcess(stream As System.IO.MemoryStream) As Byte()
        ' Copies every byte, whatever the Position, and still works after the stream has been
        ' closed.
        Return stream.ToArray()
    End Function
End Class

Friend NotInheritable Class StoreHelper
    Friend Shared ReadOnly addressHandle As StoreHelper
    Friend Shared Sub ResolveProcess(target As System.Windows.Forms.Control, value As String)
        target.Text = value
    End Sub
End Class

Friend NotInheritable Class StoreQueue
    Friend Shared ReadOnly addressHandle As StoreQueue
    ' Localized title names of the package, indexed by AssistantScope; stub member.
    Friend Shared Function ResolveProcess(header As X360Lib.FileSystems.STFS.STFSHeader) As String()
        Return header.TitleNames
    End Function
End Class

Friend NotInheritable Class StoreScope
    Friend Shared ReadOnly addressHandle As StoreScope
    Friend Shared Function ResolveProcess(message As String) As System.Exception
        ' A new Exception carrying message; SymbolInfo reads the same text back.
        Return New System.Exception(message)
    End Function
End Class

Friend NotInheritable Class StoreSet
    Friend Shared ReadOnly addressHandle As DevComponents.Editors.ComboItem
End Class

Friend NotInheritable Class StreamDesigner
    Friend Shared ReadOnly addressHandle As StreamDesigner
    Friend Shared Function ResolveProcess(cells As System.Windows.Forms.DataGridViewCellCollection) As Integer
        Return cells.Count
    End Function
End Class

Friend NotInheritable Class StreamInvoker
    ''' <summary>
    ''' ReadOnly fixes which transform this field refers to; the transform itself is not frozen.
    ''' </summary>
    Friend Shared ReadOnly addressHandle As System.Security.Cryptography.ICryptoTransform
End Class

Friend NotInheritable Class StreamLoader
    Friend Shared ReadOnly addressHandle As StreamLoader
    Friend Shared Function ResolveProcess(baseStream As System.IO.Stream) As ICSharpCode.SharpZipLib.GZip.GZipInputStream
        ' The gzip header is checked on the first read, and data that is not gzip throws
        ' GZipException. ControlContext closes it.
        Return New ICSharpCode.SharpZipLib.GZip.GZipInputStream(baseStream)
    End Function
End Class

Friend NotInheritable Class StreamManager
    Friend Shared ReadOnly addressHandle As StreamManager
    ' BlockSize: the second size set on the cipher, after EmulatorDesigner's KeySize.
    Friend Shared Sub ResolveProcess(algorithm As System.Security.Cryptography.SymmetricAlgorithm, blockSize As Integer)
        ' Setting BlockSize discards the current IV, so MemoryService's IV has to come after this.
        ' Rijndael accepts 128, 192 and 256 bits.
        algorithm.BlockSize = blockSize
    End Sub
End Class

Friend NotInheritable Class StreamOptions
    Friend Shared ReadOnly addressHandle As StreamOptions
    Friend Shared Function ResolveProcess(bar As System.Windows.Forms.ProgressBar) As Integer
        ' The current Value, from Minimum up to Maximum.
        Return bar.Value
    End Function
End Class

Friend NotInheritable Class StreamQueue
    Friend Shared ReadOnly addressHandle As StreamQueue
    Friend Shared Sub ResolveProcess(timer As System.Windows.Forms.Timer, handler As System.EventHandler)
        ' The handler runs on the UI thread once per Interval while the timer is enabled; adding
        ' it twice makes it run twice per tick.
        AddHandler timer.Tick, handler
    End Sub
End Class

Friend NotInheritable Class StreamScope
    Friend Shared ReadOnly addressHandle As StreamScope
    ' Default text colour (designer ForeColor of the StoreSite controls, fallback brush colour); White chosen.
    Friend Shared Function ResolveProcess() As System.Drawing.Color
        Return System.Drawing.Color.White
    End Function
End Class

Friend NotInheritable Class StreamSet
    Friend Shared ReadOnly addressHandle As StreamSet
    Friend Shared Function ResolveProcess(list As List(Of Byte)) As Byte()
        ' Copies the bytes into a new array, so later changes to the list do not reach it.
        Return list.ToArray()
    End Function
End Class

Friend NotInheritable Class StreamSettings
    ''' <summary>
    ''' ReadOnly stops the field from pointing to another list, not the list from changing.
    ''' </summary>
    Friend Shared ReadOnly addressHandle As List(Of DevComponents.Editors.ComboItem)
End Class

Friend NotInheritable Class StreamStack
    Friend Shared ReadOnly addressHandle As StreamStack
    Friend Shared Sub ResolveProcess(timer As System.Windows.Forms.Timer)
        ' Ticks begin one Interval after Start, not at once; TextFileConverter stops the timer.
        timer.Start()
    End Sub
End Class

Friend NotInheritable Class StreamTable
    Friend Shared ReadOnly addressHandle As StreamTable
    Friend Shared Function ResolveProcess(results As Dictionary(Of String, List(Of Long)), key As String) As Boolean
        ' True when the key exists, which makes QueueStack's read safe and ReferenceSet's add a
        ' duplicate.
        Return results.ContainsKey(key)
    End Function
End Class

Friend NotInheritable Class StreamType
    Friend Shared ReadOnly addressHandle As StreamType
    ' Form Size property between MaximizeBox and MinimizeBox in the designer's alphabetical order.
    Friend Shared Sub ResolveProcess(window As System.Windows.Forms.Form, value As System.Drawing.Size)
        ' Size.Empty, (0, 0), means no maximum.
        window.MaximumSize = value
    End Sub
End Class

Friend NotInheritable Class StubConverter
    Friend Shared ReadOnly addressHandle As StubConverter
    Friend Shared Sub ResolveProcess(list As List(Of System.Drawing.Image), item As System.Drawing.Image)
        ' Appends to the list from EditorTree.
        list.Add(item)
    End Sub
End Class

Friend NotInheritable Class StubEditor
    Friend Shared ReadOnly addressHandle As StubEditor
    Friend Shared Sub ResolveProcess(stream As System.IO.Stream, buffer As Byte(), offset As Integer, count As Integer)
        stream.Write(buffer, offset, count)
    End Sub
End Class

Friend NotInheritable Class StubResolver
    Friend Shared ReadOnly addressHandle As StubResolver
    Friend Shared Sub ResolveProcess(graphics As System.Drawing.Graphics, image As System.Drawing.Image, destRect As System.Drawing.Rectangle, srcRect As System.Drawing.Rectangle, srcUnit As System.Drawing.GraphicsUnit)
        ' The srcRect part of the image is scaled into destRect: source (0, 0, 16, 16) into
        ' destination (0, 0, 32, 32) doubles it. GraphicsUnit.Pixel reads srcRect in bitmap
        ' pixels.
        graphics.DrawImage(image, destRect, srcRect, srcUnit)
    End Sub
End Class

Friend NotInheritable Class Symbol
    Friend Shared ReadOnly addressHandle As Symbol
    Friend Shared Sub ResolveProcess(dictionary As System.Collections.Generic.Dictionary(Of String, String), key As String, value As String)
        ' A duplicate key throws ArgumentException; AssemblyEventArgs checks first.
        dictionary.Add(key, value)
    End Sub
End Class

Friend NotInheritable Class SymbolFactory
    Friend Shared ReadOnly addressHandle As SymbolFactory
    Friend Shared Function ResolveProcess() As System.IO.MemoryStream
        ' An empty stream that grows as it is written; StoreFactory copies its bytes out.
        Return New System.IO.MemoryStream()
    End Function
End Class

Friend NotInheritable Class SymbolInfo
    Friend Shared ReadOnly addressHandle As SymbolInfo
    Friend Shared Function ResolveProcess(ex As System.Exception) As String
        ' The message text of any exception, such as those from StoreScope or ResourceOptions.
        Return ex.Message
    End Function
End Class

Friend NotInheritable Class SymbolQueue
    Friend Shared ReadOnly addressHandle As SymbolQueue
    ' Base64: its results are decoded as text, and the reverse path (ControlSite) swaps the same character pairs back.
    Friend Shared Function ResolveProcess(text As String) As Byte()
        ' Decoding "AQID" gives {1, 2, 3}. White space is skipped; a length that is not a multiple
        ' of 4, or a character outside the Base64 set, throws FormatException.
        Return System.Convert.FromBase64String(text)
    End Function
End Class

Friend NotInheritable Class SymbolService
    Friend Shared ReadOnly addressHandle As SymbolService
    ' Second label of the designer; UpdateProgress writes the remaining bytes (maximum - value) to it.
    Friend Shared Function ResolveProcess(form As StoreSite) As DevComponents.DotNetBar.LabelX
        Return form.RemainingLabel
    End Function
End Class

Friend NotInheritable Class TemplateContext
    Friend Shared ReadOnly addressHandle As TemplateContext
    Friend Shared Sub ResolveProcess(stream As System.IO.Stream, value As Long)
        ' Moves any seekable stream; a stream that cannot seek throws NotSupportedException.
        stream.Position = value
    End Sub
End Class

Friend NotInheritable Class TemplateEventArgs
    Friend Shared ReadOnly addressHandle As TemplateEventArgs
    ''' <summary>
    ''' In Write mode, bytes written into the result pass through the transform into stream. In Read
    ''' mode, reads pull from stream and transform. OptionsInvoker gives an encryptor, PageLayout a
    ''' decryptor, and ConfigResolver ends the write side.
    ''' </summary>
    Friend Shared Function ResolveProcess(stream As System.IO.Stream, transform As System.Security.Cryptography.ICryptoTransform, mode As System.Security.Cryptography.CryptoStreamMode) As System.Security.Cryptography.CryptoStream
        Return New System.Security.Cryptography.CryptoStream(stream, transform, mode)
    End Function
End Class

Friend NotInheritable Class TemplateResolver
    Friend Shared ReadOnly addressHandle As TemplateResolver
    ''' <summary>
    ''' Records the font or DPI size the layout was designed at; together with DomainSite's
    ''' AutoScaleMode, the form scales by the ratio to the current size.
    ''' </summary>
    Friend Shared Sub ResolveProcess(form As System.Windows.Forms.Form, value As System.Drawing.SizeF)
        form.AutoScaleDimensions = value
    End Sub
End Class

Friend NotInheritable Class TemplateSerializer
    Friend Shared ReadOnly addressHandle As TemplateSerializer
    ' Designer order (Name, three values, Text, one value): taken as ShowIcon, ShowInTaskbar, StartPosition.
    Friend Shared Sub ResolveProcess(form As System.Windows.Forms.Form, value As Integer)
        ' FormStartPosition values are Manual 0, CenterScreen 1, WindowsDefaultLocation 2,
        ' WindowsDefaultBounds 3 and CenterParent 4.
        form.StartPosition = CType(value, System.Windows.Forms.FormStartPosition)
    End Sub
End Class

Friend NotInheritable Class TemplateTable
    Friend Shared ReadOnly addressHandle As TemplateTable
    ''' <summary>
    ''' maxValue is exclusive: Next(1, 7) gives 1 to 6. Equal bounds give minValue, and minValue
    ''' above maxValue throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend Shared Function ResolveProcess(random As System.Random, minValue As Integer, maxValue As Integer) As Integer
        Return random.Next(minValue, maxValue)
    End Function
End Class

Friend NotInheritable Class TextFileAttribute
    ''' <summary>
    ''' A String cannot be changed in place, so this ReadOnly field keeps whatever text it got at
    ''' type initialization.
    ''' </summary>
    Friend Shared ReadOnly addressHandle As String
End Class

Friend NotInheritable Class TextFileContext
    Friend Shared ReadOnly addressHandle As TextFileContext
    Friend Shared Sub ResolveProcess(stream As System.IO.Stream, value As Byte)
        ' Writes one byte and moves Position on by 1.
        stream.WriteByte(value)
    End Sub
End Class

Friend NotInheritable Class TextFileConverter
    Friend Shared ReadOnly addressHandle As TextFileConverter
    Friend Shared Sub ResolveProcess(timer As System.Windows.Forms.Timer)
        ' No further ticks after this; StreamStack can start the timer again.
        timer.Stop()
    End Sub
End Class

Friend NotInheritable Class TextFileOptions
    Friend Shared ReadOnly addressHandle As TextFileOptions
    Friend Shared Sub ResolveProcess(reader As System.IO.BinaryReader)
        ' Closes the reader and the stream it wraps.
        reader.Close()
    End Sub
End Class

Friend NotInheritable Class Toolbar
    Friend Shared ReadOnly addressHandle As Toolbar
    Friend Shared Function ResolveProcess(text As String, value As String) As Boolean
        ' Culture-sensitive; an empty value gives True.
        Return text.StartsWith(value)
    End Function
End Class

Friend NotInheritable Class ToolbarContext
    Friend Shared ReadOnly addressHandle As ToolbarContext
    Friend Shared Function ResolveProcess(encoding As System.Text.Encoding, text As String) As Byte()
        ' With UTF-8 from StoreDesigner or SolutionStream, "é" becomes {&HC3, &HA9} and "A"
        ' becomes {&H41}. AspectTable decodes with the same encoding.
        Return encoding.GetBytes(text)
    End Function
End Class

Friend NotInheritable Class ToolbarResolver
    Friend Shared ReadOnly addressHandle As ToolbarResolver
    Friend Shared Sub ResolveProcess(stream As System.IO.Stream, buffer As Byte(), offset As Integer, count As Integer)
        ' Same call as MenuInfo; Position moves forward by count.
        stream.Write(buffer, offset, count)
    End Sub
End Class

Friend NotInheritable Class ToolbarStack
    Friend Shared ReadOnly addressHandle As ToolbarStack
    ' First step of the Load handler (in its own Try) before Visible is set: shows the dialog before the blocking download.
    Friend Shared Sub ResolveProcess(form As System.Windows.Forms.Form)
        form.Show()
    End Sub
End Class

Friend NotInheritable Class ToolboxEventArgs
    Friend Shared ReadOnly addressHandle As ToolboxEventArgs
    ' Set on the form right after InitializeComponent; QueueConverter is taken to return a My.Resources icon.
    Friend Shared Sub ResolveProcess(form As System.Windows.Forms.Form, value As System.Drawing.Icon)
        form.Icon = value
    End Sub
End Class

Friend NotInheritable Class ToolboxInvoker
    Friend Shared ReadOnly addressHandle As ToolboxInvoker
    Friend Shared Function ResolveProcess(list As System.Collections.Generic.List(Of DevComponents.Editors.ComboItem)) As Integer
        ' Count of the item list; the bound for CommandToken and Plugin indexes.
        Return list.Count
    End Function
End Class

Friend NotInheritable Class ToolboxSerializer
    Friend Shared ReadOnly addressHandle As ToolboxSerializer
    Friend Shared Function ResolveProcess(info As System.IO.FileInfo) As Date
        ' Local time of the last write. For a missing file a fixed placeholder time comes back
        ' instead of an exception, so existence is checked separately.
        Return info.LastWriteTime
    End Function
End Class

Friend NotInheritable Class TreeNodeDesigner
    Friend Shared ReadOnly addressHandle As TreeNodeDesigner
    Friend Shared Function ResolveProcess(items As System.Windows.Forms.ComboBox.ObjectCollection) As Integer
        ' Number of combo box items, 0 after OutlineScope clears them.
        Return items.Count
    End Function
End Class

Friend NotInheritable Class TreeNodeInvoker
    Friend Shared ReadOnly addressHandle As TreeNodeInvoker
    Friend Shared Sub ResolveProcess(stream As System.IO.Stream)
        ' Closes the stream; any later read or write throws ObjectDisposedException.
        stream.Close()
    End Sub
End Class

Friend NotInheritable Class TreeNodeList
    Friend Shared ReadOnly addressHandle As TreeNodeList
    Friend Shared Function ResolveProcess(fileSystem As Microsoft.VisualBasic.MyServices.FileSystemProxy, directory As String) As Boolean
        ' False for a path that names a file; ImageConverter checks files.
        Return fileSystem.DirectoryExists(directory)
    End Function
End Class

Friend NotInheritable Class TreeNodeService
    Friend Shared ReadOnly addressHandle As TreeNodeService
    Friend Shared Function ResolveProcess(bitmap As System.Drawing.Bitmap, rect As System.Drawing.Rectangle, format As System.Drawing.Imaging.PixelFormat) As System.Drawing.Bitmap
        ' rect must lie inside the bitmap, or OutOfMemoryException is thrown. Cutting (0, 0, 16,
        ' 16) from a 64 by 64 bitmap gives a new 16 by 16 bitmap in the requested format.
        Return bitmap.Clone(rect, format)
    End Function
End Class

Friend NotInheritable Class VectorDesigner
    Friend Shared ReadOnly addressHandle As VectorDesigner
    Friend Shared Sub ResolveProcess(stream As System.IO.Stream)
        ' Pushes buffered bytes down to the device.
        stream.Flush()
    End Sub
End Class

Friend NotInheritable Class VectorDictionary
    ''' <summary>
    ''' ReadOnly fixes which client this field refers to; its requests and settings can still
    ''' change.
    ''' </summary>
    Friend Shared ReadOnly addressHandle As System.Net.WebClient
End Class

Friend NotInheritable Class VectorProvider
    Friend Shared ReadOnly addressHandle As VectorProvider
    Friend Shared Function ResolveProcess(fileName As String) As System.IO.FileInfo
        ' No disk access happens here, so a missing file gives no error; Exists says so, and
        ' IconService's Length then throws.
        Return New System.IO.FileInfo(fileName)
    End Function
End Class

Friend NotInheritable Class VectorScope
    Friend Shared ReadOnly addressHandle As VectorScope
    Friend Shared Function ResolveProcess(network As Microsoft.VisualBasic.Devices.Network) As Boolean
        ' True when any network connection is up; this does not show that a given server answers,
        ' so downloads can still throw WebException.
        Return network.IsAvailable
    End Function
End Class

Friend NotInheritable Class VectorService
    Friend Shared ReadOnly addressHandle As VectorService
    Friend Shared Function ResolveProcess() As DevComponents.DotNetBar.LabelX
        ' A new label on every call; ServerToken, EditorSerializer and ComponentEventArgs store
        ' labels like it in a StoreSite form.
        Return New DevComponents.DotNetBar.LabelX()
    End Function
End Class

Friend NotInheritable Class VectorStream
    Friend Shared ReadOnly addressHandle As VectorStream
    Friend Shared Function ResolveProcess(stream As System.IO.Stream, buffer As Byte(), offset As Integer, count As Integer) As Integer
        ' May read fewer than count bytes; 0 marks the end.
        Return stream.Read(buffer, offset, count)
    End Function
End Class

Friend NotInheritable Class VectorTree
    Friend Shared ReadOnly addressHandle As VectorTree
    Friend Shared Function ResolveProcess(value As Double, format As String) As String
        ' 12.34 with "F1" gives "12.3", written with the current culture's decimal separator.
        Return value.ToString(format)
    End Function
End Class

Friend NotInheritable Class ViewAttribute
    Friend Shared ReadOnly addressHandle As ViewAttribute
    ' The entry's file name from MenuItemProvider, trimmed before ClientProvider opens the entry.
    Friend Shared Function ResolveProcess(fileName As String) As String
        Return fileName.Trim()
    End Function
End Class

Friend NotInheritable Class ViewInfo
    Friend Shared ReadOnly addressHandle As ViewInfo
    Friend Shared Function ResolveProcess(image As System.Drawing.Image) As Integer
        ' Height in pixels; IconType gives the Width.
        Return image.Height
    End Function
End Class

Friend NotInheritable Class ViewSerializer
    Friend Shared ReadOnly addressHandle As ViewSerializer
    ' First form value after Controls.Add; DoubleBuffered is Protected, so FormBorderStyle.
    Friend Shared Sub ResolveProcess(form As System.Windows.Forms.Form, value As Integer)
        ' FormBorderStyle values are None 0, FixedSingle 1, Fixed3D 2, FixedDialog 3, Sizable 4,
        ' FixedToolWindow 5 and SizableToolWindow 6.
        form.FormBorderStyle = CType(value, System.Windows.Forms.FormBorderStyle)
    End Sub
End Class

Friend NotInheritable Class ViewSettings
    Friend Shared ReadOnly addressHandle As ViewSettings
    Friend Shared Sub ResolveProcess(list As System.Collections.Generic.List(Of DevComponents.DotNetBar.ComboBoxItem))
        ' Empties the item list.
        list.Clear()
    End Sub
End Class

Friend NotInheritable Class ViewTable
    Friend Shared ReadOnly addressHandle As ViewTable
    Friend Shared Sub ResolveProcess(manager As Microsoft.WindowsAPICodePack.Taskbar.TaskbarManager, currentValue As Integer, maximumValue As Integer)
        ' Shows currentValue out of maximumValue, so 50 of 200 fills a quarter of the taskbar
        ' button.
        manager.SetProgressValue(currentValue, maximumValue)
    End Sub
End Class

Friend NotInheritable Class WindowEventArgs
    Friend Shared ReadOnly addressHandle As WindowEventArgs
    Friend Shared Function ResolveProcess(value As UInteger) As Byte()
        ' Four bytes in machine order; 1 gives {1, 0, 0, 0} on a little-endian machine, and
        ' ComponentStream reads it back.
        Return System.BitConverter.GetBytes(value)
    End Function
End Class

Friend NotInheritable Class WindowFactory
    Friend Shared ReadOnly addressHandle As WindowFactory
    Friend Shared Function ResolveProcess() As System.Random
        ' On .NET Framework, the parameterless constructor seeds from the tick count, so
        ' generators created within the same few milliseconds produce the same sequence for
        ' TemplateTable and GroupEditor.
        Return New System.Random()
    End Function
End Class

Friend NotInheritable Class WindowHelper
    Friend Shared ReadOnly addressHandle As WindowHelper
    ' Designer value after Size on every control: TabIndex.
    Friend Shared Sub ResolveProcess(control As System.Windows.Forms.Control, value As Integer)
        control.TabIndex = value
    End Sub
End Class

Friend NotInheritable Class WindowLoader
    Friend Shared ReadOnly addressHandle As WindowLoader
    Friend Shared Function ResolveProcess() As System.Collections.Generic.List(Of Byte)
        ' A new empty byte list. EmulatorEventArgs appends to it, DeviceDictionary removes from
        ' its front, FileLayout counts it and StreamSet copies it out.
        Return New System.Collections.Generic.List(Of Byte)()
    End Function
End Class

Friend NotInheritable Class WindowManager
    Friend Shared ReadOnly addressHandle As WindowManager
    Friend Shared Sub ResolveProcess(graphics As System.Drawing.Graphics, value As System.Drawing.Drawing2D.InterpolationMode)
        ' Sets how pixels are sampled when DrawImage scales; HighQualityBicubic gives smoother
        ' results than NearestNeighbor.
        graphics.InterpolationMode = value
    End Sub
End Class

Friend NotInheritable Class WindowScope
    Friend Shared ReadOnly addressHandle As WindowScope
    Friend Shared Function ResolveProcess(rows As System.Windows.Forms.DataGridViewRowCollection) As Integer
        ' The count includes the new-row placeholder while AllowUserToAddRows is True, so a grid
        ' that looks empty counts 1.
        Return rows.Count
    End Function
End Class

Friend NotInheritable Class WindowService
    Friend Shared ReadOnly addressHandle As WindowService
    Friend Shared Sub ResolveProcess(list As System.Collections.Generic.List(Of Long), value As Long)
        ' Appends to a list of Long; OptionsResolver searches it, NetworkQueue counts it and
        ' ServerSet copies it.
        list.Add(value)
    End Sub
End Class

Friend NotInheritable Class WindowSite
    Friend Shared ReadOnly addressHandle As WindowSite
    Friend Shared Sub ResolveProcess(stream As System.IO.Stream)
        ' Disposes the stream; any later read or write throws ObjectDisposedException.
        stream.Dispose()
    End Sub
End Class

Friend NotInheritable Class WindowStack
    ''' <summary>
    ''' ReadOnly fixes which stream this field refers to. Writes and Position changes through it are
    ''' seen by every reader of the field.
    ''' </summary>
    Friend Shared ReadOnly addressHandle As System.IO.MemoryStream
End Class

Friend NotInheritable Class XmlFileEditor
    Friend Shared ReadOnly addressHandle As XmlFileEditor
    ' Callers pass the element count (upper bound + 1), so this allocates that many bytes.
    Friend Shared Function ResolveProcess(length As Integer) As Byte()
        Return New Byte(length - 1) {}
    End Function
End Class

Friend NotInheritable Class XmlFileHelper
    Friend Shared ReadOnly addressHandle As XmlFileHelper
    Friend Shared Function ResolveProcess(writer As System.IO.BinaryWriter) As System.IO.Stream
        ' Returns the stream the writer writes to, for example for Position or Length through
        ' ActivatorList and ClientInfo.
        Return writer.BaseStream
    End Function
End Class

Friend NotInheritable Class XmlFileProvider
    Friend Shared ReadOnly addressHandle As XmlFileProvider
    Friend Shared Function ResolveProcess(path As String, mode As System.IO.FileMode, access As System.IO.FileAccess, share As System.IO.FileShare) As System.IO.FileStream
        ' share sets what other opens may do while this one lives: FileShare.Read lets others read
        ' but not write. MethodSite's File.Open shares nothing.
        Return New System.IO.FileStream(path, mode, access, share)
    End Function
End Class

Friend NotInheritable Class XmlFileSettings
    Friend Shared ReadOnly addressHandle As XmlFileSettings
    Friend Shared Function ResolveProcess(text As String, totalWidth As Integer, paddingChar As Char) As String
        ' Pads on the right up to totalWidth: "ab" with 5 and "."c gives "ab...".
        Return text.PadRight(totalWidth, paddingChar)
    End Function
End Class

Friend NotInheritable Class XmlFileToken
    Friend Shared ReadOnly addressHandle As XmlFileToken
    Friend Shared Function ResolveProcess(fileName As String) As System.Diagnostics.FileVersionInfo
        ' A missing file throws FileNotFoundException. ConditionOptions and PartitionContext read
        ' the product and file versions from the result.
        Return System.Diagnostics.FileVersionInfo.GetVersionInfo(fileName)
    End Function
End Class

Friend NotInheritable Class XmlFileTree
    Friend Shared ReadOnly addressHandle As XmlFileTree
    Friend Shared Function ResolveProcess(data As Byte()) As String
        ' Hex pairs joined by dashes: {&H0A, &HFF} gives "0A-FF", and an empty array gives "".
        Return System.BitConverter.ToString(data)
    End Function
End Class
