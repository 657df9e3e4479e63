Imports DevComponents.DotNetBar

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
End Class

Friend NotInheritable Class Emulator

    Protected Friend Shared ReadOnly addressHandle As Emulator
End Class

Friend NotInheritable Class EmulatorCollection

    Protected Friend Shared ReadOnly addressHandle As EmulatorCollection
End Class

Friend NotInheritable Class EmulatorDesigner

    Protected Friend Shared ReadOnly addressHandle As EmulatorDesigner
End Class

Friend NotInheritable Class EmulatorEventArgs

    Protected Friend Shared ReadOnly addressHandle As EmulatorEventArgs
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
End Class
Friend NotInheritable Class EmulatorSet

    Friend Shared ReadOnly addressHandle As EmulatorSet
End Class

Friend NotInheritable Class EmulatorStack

    Protected Friend Shared ReadOnly addressHandle As EmulatorStack
End Class
Friend NotInheritable Class EmulatorToken

    Protected Friend Shared ReadOnly addressHandle As EmulatorToken
End Class

Friend NotInheritable Class EmulatorType

    Friend Shared ReadOnly addressHandle As EmulatorType
End Class

''' <summary>
''' Inside ObteZa, a bare File binds to this class, which has no members, so static calls such
''' as File.Exists will not compile here. Code in another namespace that imports both ObteZa
''' and System.IO gets an ambiguous-name error and must qualify one of the two.
''' </summary>
Friend NotInheritable Class File

    Protected Friend Shared ReadOnly addressHandle As File
End Class

Friend NotInheritable Class FileAttribute

    Friend Shared ReadOnly addressHandle As FileAttribute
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
End Class

Friend NotInheritable Class FileLayout

    Protected Friend Shared ReadOnly addressHandle As FileLayout
End Class


Friend NotInheritable Class FileList

    Protected Friend Shared ReadOnly addressHandle As FileList
End Class

Friend NotInheritable Class FileQueue

    Protected Friend Shared ReadOnly addressHandle As FileQueue
End Class

Friend NotInheritable Class FileStack

    Protected Friend Shared ReadOnly addressHandle As FileStack
End Class

''' <summary>
''' This name hides System.IO.FileStream inside ObteZa. Code here that opens files as streams
''' must use the qualified framework name.
''' </summary>
Friend NotInheritable Class FileStream

    Friend Shared ReadOnly addressHandle As FileStream
End Class
Friend NotInheritable Class FileTable

    Protected Friend Shared ReadOnly addressHandle As FileTable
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
End Class

Friend NotInheritable Class FunctionOptions

    Protected Friend Shared ReadOnly addressHandle As FunctionOptions
End Class

Friend NotInheritable Class FunctionProvider

    Protected Friend Shared ReadOnly addressHandle As FunctionProvider
End Class

Friend NotInheritable Class FunctionQueue

    Protected Friend Shared ReadOnly addressHandle As FunctionQueue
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
End Class
Friend NotInheritable Class GroupHelper

    Protected Friend Shared ReadOnly addressHandle As GroupHelper
End Class

Friend NotInheritable Class GroupInvoker

    Protected Friend Shared ReadOnly addressHandle As GroupInvoker
End Class

Friend NotInheritable Class GroupLoader

    Protected Friend Shared ReadOnly addressHandle As GroupLoader
End Class

Friend NotInheritable Class GroupManager

    Protected Friend Shared ReadOnly addressHandle As GroupManager
End Class

Friend NotInheritable Class GroupQueue

    Protected Friend Shared ReadOnly addressHandle As GroupQueue
End Class
Friend NotInheritable Class GroupScope

    Protected Friend Shared ReadOnly addressHandle As GroupScope
End Class

Friend NotInheritable Class GroupSet

    Protected Friend Shared ReadOnly addressHandle As GroupSet
End Class
Friend NotInheritable Class GroupSite

    Protected Friend Shared ReadOnly addressHandle As GroupSite
End Class
Friend NotInheritable Class GroupStack

    Protected Friend Shared ReadOnly addressHandle As GroupStack
End Class

Friend NotInheritable Class GroupStream

    Protected Friend Shared ReadOnly addressHandle As GroupStream
End Class
Friend NotInheritable Class IconAttribute

    Protected Friend Shared ReadOnly addressHandle As IconAttribute
End Class
Friend NotInheritable Class IconCollection

    Protected Friend Shared ReadOnly addressHandle As IconCollection
End Class

Friend NotInheritable Class IconDesigner

    Friend Shared ReadOnly addressHandle As IconDesigner
End Class
Friend NotInheritable Class IconDictionary

    Protected Friend Shared ReadOnly addressHandle As IconDictionary
End Class
Friend NotInheritable Class IconInfo

    Protected Friend Shared ReadOnly addressHandle As IconInfo
End Class

Friend NotInheritable Class IconLoader

    Protected Friend Shared ReadOnly addressHandle As IconLoader
End Class
Friend NotInheritable Class IconQueue

    Protected Friend Shared ReadOnly addressHandle As IconQueue
End Class

Friend NotInheritable Class IconResolver

    Protected Friend Shared ReadOnly addressHandle As IconResolver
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
End Class

Friend NotInheritable Class IconSite

    Protected Friend Shared ReadOnly addressHandle As IconSite
End Class

Friend NotInheritable Class IconType

    Protected Friend Shared ReadOnly addressHandle As IconType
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
End Class

''' <summary>
''' This name hides System.Drawing.ImageConverter inside ObteZa. Code here that converts
''' images to and from byte arrays must qualify the framework converter.
''' </summary>
Friend NotInheritable Class ImageConverter

    Protected Friend Shared ReadOnly addressHandle As ImageConverter
End Class

Friend NotInheritable Class ImageEventArgs

    Friend Shared ReadOnly addressHandle As ImageEventArgs
End Class

Friend NotInheritable Class ImageInfo

    Protected Friend Shared ReadOnly addressHandle As ImageInfo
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
End Class
Friend NotInheritable Class LineTree

    Protected Friend Shared ReadOnly addressHandle As LineTree
End Class
Friend NotInheritable Class LineType

    Protected Friend Shared ReadOnly addressHandle As LineType
End Class
Friend NotInheritable Class Memory

    Protected Friend Shared ReadOnly addressHandle As Memory
End Class
Friend NotInheritable Class MemoryDictionary

    Protected Friend Shared ReadOnly addressHandle As MemoryDictionary
End Class
Friend NotInheritable Class MemoryLoader

    Protected Friend Shared ReadOnly addressHandle As MemoryLoader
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
End Class

Friend NotInheritable Class MemorySite

    Friend Shared ReadOnly addressHandle As MemorySite
End Class

Friend NotInheritable Class MemoryStack

    Friend Shared ReadOnly addressHandle As MemoryStack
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
End Class
Friend NotInheritable Class MenuItemDesigner

    Protected Friend Shared ReadOnly addressHandle As MenuItemDesigner
End Class
Friend NotInheritable Class MenuItemEditor

    Protected Friend Shared ReadOnly addressHandle As MenuItemEditor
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
End Class

Friend NotInheritable Class MenuItemProvider

    Protected Friend Shared ReadOnly addressHandle As MenuItemProvider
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
End Class
Friend NotInheritable Class MethodDictionary

    Protected Friend Shared ReadOnly addressHandle As MethodDictionary
End Class

Friend NotInheritable Class MethodEventArgs

    Friend Shared ReadOnly addressHandle As MethodEventArgs
End Class

Friend NotInheritable Class MethodFactory

    Protected Friend Shared ReadOnly addressHandle As MethodFactory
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
End Class

Friend NotInheritable Class MethodStack

    Friend Shared ReadOnly addressHandle As MethodStack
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
End Class
Friend NotInheritable Class NetworkEditor

    Protected Friend Shared ReadOnly addressHandle As NetworkEditor
End Class
Friend NotInheritable Class NetworkFactory

    Protected Friend Shared ReadOnly addressHandle As NetworkFactory
End Class
Friend NotInheritable Class NetworkInvoker

    Protected Friend Shared ReadOnly addressHandle As NetworkInvoker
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
End Class

Friend NotInheritable Class NetworkSerializer

    Protected Friend Shared ReadOnly addressHandle As NetworkSerializer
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
End Class

Friend NotInheritable Class NodeEventArgs

    Protected Friend Shared ReadOnly addressHandle As NodeEventArgs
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
End Class

Friend NotInheritable Class NodeTree

    Friend Shared ReadOnly addressHandle As NodeTree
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
End Class
Friend NotInheritable Class OptionsLayout

    Friend Shared ReadOnly addressHandle As OptionsLayout
End Class
Friend NotInheritable Class OptionsManager

    Protected Friend Shared ReadOnly addressHandle As OptionsManager
End Class
Friend NotInheritable Class OptionsResolver

    Protected Friend Shared ReadOnly addressHandle As OptionsResolver
End Class
Friend NotInheritable Class OptionsScope

    Protected Friend Shared ReadOnly addressHandle As OptionsScope
End Class
Friend NotInheritable Class OptionsSet

    Friend Shared ReadOnly addressHandle As OptionsSet
End Class
Friend NotInheritable Class OptionsTable

    Protected Friend Shared ReadOnly addressHandle As OptionsTable
End Class
Friend NotInheritable Class OutlineContext

    Friend Shared ReadOnly addressHandle As OutlineContext
End Class
Friend NotInheritable Class OutlineFactory

    Friend Shared ReadOnly addressHandle As OutlineFactory
End Class

Friend NotInheritable Class OutlineInfo

    Protected Friend Shared ReadOnly addressHandle As OutlineInfo
End Class
Friend NotInheritable Class OutlineScope

    Protected Friend Shared ReadOnly addressHandle As OutlineScope
End Class

Friend NotInheritable Class OutlineSerializer

    Protected Friend Shared ReadOnly addressHandle As OutlineSerializer
End Class
Friend NotInheritable Class OutlineService

    Protected Friend Shared ReadOnly addressHandle As OutlineService
End Class
Friend NotInheritable Class OutlineSettings

    Protected Friend Shared ReadOnly addressHandle As OutlineSettings
End Class
Friend NotInheritable Class OutlineSite

    Protected Friend Shared ReadOnly addressHandle As OutlineSite
End Class

Friend NotInheritable Class OutlineToken

    Protected Friend Shared ReadOnly addressHandle As OutlineToken
End Class
Friend NotInheritable Class OutlineTree

    Friend Shared ReadOnly addressHandle As OutlineTree
End Class
Friend NotInheritable Class PackageCollection

    Protected Friend Shared ReadOnly addressHandle As PackageCollection
End Class
Friend NotInheritable Class PackageDesigner

    Protected Friend Shared ReadOnly addressHandle As PackageDesigner
End Class


Friend NotInheritable Class PackageEditor

    Protected Friend Shared ReadOnly addressHandle As PackageEditor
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
End Class
Friend NotInheritable Class PackageProvider

    Protected Friend Shared ReadOnly addressHandle As PackageProvider
End Class
Friend NotInheritable Class PackageResolver

    Protected Friend Shared ReadOnly addressHandle As PackageResolver
End Class
Friend NotInheritable Class PackageSerializer

    Protected Friend Shared ReadOnly addressHandle As PackageSerializer
End Class
Friend NotInheritable Class PackageService

    Protected Friend Shared ReadOnly addressHandle As PackageService
End Class

Friend NotInheritable Class PackageSet

    Protected Friend Shared ReadOnly addressHandle As PackageSet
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
End Class
Friend NotInheritable Class PageContext

    Protected Friend Shared ReadOnly addressHandle As PageContext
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
End Class
Friend NotInheritable Class PageLayout

    Protected Friend Shared ReadOnly addressHandle As PageLayout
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
End Class
Friend NotInheritable Class PaneList

    Friend Shared ReadOnly addressHandle As PaneList
End Class
Friend NotInheritable Class PaneProvider

    Friend Shared ReadOnly addressHandle As PaneProvider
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
End Class
Friend NotInheritable Class PartitionFactory

    Protected Friend Shared ReadOnly addressHandle As PartitionFactory
End Class
Friend NotInheritable Class PartitionHelper

    Friend Shared ReadOnly addressHandle As PartitionHelper
End Class
Friend NotInheritable Class PartitionInvoker

    Protected Friend Shared ReadOnly addressHandle As PartitionInvoker
End Class
Friend NotInheritable Class PartitionManager

    Protected Friend Shared ReadOnly addressHandle As PartitionManager
End Class

Friend NotInheritable Class PartitionQueue

    Protected Friend Shared ReadOnly addressHandle As PartitionQueue
End Class
Friend NotInheritable Class PartitionSettings

    Friend Shared ReadOnly addressHandle As PartitionSettings
End Class

Friend NotInheritable Class PartitionSite

    Protected Friend Shared ReadOnly addressHandle As PartitionSite
End Class
Friend NotInheritable Class PartitionStream

    Friend Shared ReadOnly addressHandle As PartitionStream
End Class
Friend NotInheritable Class PartitionToken

    Friend Shared ReadOnly addressHandle As PartitionToken
End Class
Friend NotInheritable Class PartitionTree

    Protected Friend Shared ReadOnly addressHandle As PartitionTree
End Class
Friend NotInheritable Class PartitionType

    Protected Friend Shared ReadOnly addressHandle As PartitionType
End Class
Friend NotInheritable Class PathHelper

    Friend Shared ReadOnly addressHandle As PathHelper
End Class
Friend NotInheritable Class PathInvoker

    Friend Shared ReadOnly addressHandle As PathInvoker
End Class
Friend NotInheritable Class PathList

    Protected Friend Shared ReadOnly addressHandle As PathList
End Class
Friend NotInheritable Class PathProvider

    Protected Friend Shared ReadOnly addressHandle As PathProvider
End Class
Friend NotInheritable Class PathResolver

    Protected Friend Shared ReadOnly addressHandle As PathResolver
End Class
Friend NotInheritable Class PathService

    Friend Shared ReadOnly addressHandle As PathService
End Class
Friend NotInheritable Class PathStack

    Protected Friend Shared ReadOnly addressHandle As PathStack
End Class
Friend NotInheritable Class PathToken

    Protected Friend Shared ReadOnly addressHandle As PathToken
End Class
Friend NotInheritable Class PathType

    Protected Friend Shared ReadOnly addressHandle As PathType
End Class

Friend NotInheritable Class PcitureCollection

    Protected Friend Shared ReadOnly addressHandle As PcitureCollection
End Class
Friend NotInheritable Class PcitureDesigner

    Protected Friend Shared ReadOnly addressHandle As PcitureDesigner
End Class
Friend NotInheritable Class PcitureEventArgs

    Protected Friend Shared ReadOnly addressHandle As PcitureEventArgs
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
End Class

Friend NotInheritable Class PcitureResolver

    Protected Friend Shared ReadOnly addressHandle As PcitureResolver
End Class
Friend NotInheritable Class PcitureSerializer

    Protected Friend Shared ReadOnly addressHandle As PcitureSerializer
End Class
Friend NotInheritable Class PcitureSet

    Friend Shared ReadOnly addressHandle As PcitureSet
End Class
Friend NotInheritable Class PcitureSettings

    Protected Friend Shared ReadOnly addressHandle As PcitureSettings
End Class

Friend NotInheritable Class PcitureStack

    Protected Friend Shared ReadOnly addressHandle As PcitureStack
End Class

Friend NotInheritable Class PcitureTree

    Protected Friend Shared ReadOnly addressHandle As PcitureTree
End Class

Friend NotInheritable Class Plugin

    Protected Friend Shared ReadOnly addressHandle As Plugin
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
End Class
Friend NotInheritable Class PluginManager

    Protected Friend Shared ReadOnly addressHandle As PluginManager
End Class
Friend NotInheritable Class PluginProvider

    Friend Shared ReadOnly addressHandle As PluginProvider
End Class

Friend NotInheritable Class PluginQueue

    Friend Shared ReadOnly addressHandle As PluginQueue
End Class
Friend NotInheritable Class PluginStream

    Protected Friend Shared ReadOnly addressHandle As PluginStream
End Class

Friend NotInheritable Class ProcessContext

    Protected Friend Shared ReadOnly addressHandle As ProcessContext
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
    Friend Shared addressHandle As List(Of Control)
End Class

Friend NotInheritable Class ProcessTree

    Protected Friend Shared ReadOnly addressHandle As ProcessTree
End Class
Friend NotInheritable Class ProcessType

    Protected Friend Shared ReadOnly addressHandle As ProcessType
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
End Class
Friend NotInheritable Class ProjectProvider

    Protected Friend Shared ReadOnly addressHandle As ProjectProvider

End Class
Friend NotInheritable Class ProjectResolver

    Protected Friend Shared ReadOnly addressHandle As ProjectResolver
End Class
Friend NotInheritable Class ProjectScope

    Protected Friend Shared ReadOnly addressHandle As ProjectScope
End Class
Friend NotInheritable Class ProjectSerializer

    Friend Shared ReadOnly addressHandle As ProjectSerializer
End Class

Friend NotInheritable Class ProjectSet

    Protected Friend Shared ReadOnly addressHandle As ProjectSet
End Class

Friend NotInheritable Class ProjectSettings

    Friend Shared ReadOnly addressHandle As ProjectSettings
End Class

Friend NotInheritable Class ProjectSite

    Protected Friend Shared ReadOnly addressHandle As ProjectSite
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
End Class

Friend NotInheritable Class QueueSettings

    Protected Friend Shared ReadOnly addressHandle As QueueSettings
End Class

Friend NotInheritable Class QueueStack

    Protected Friend Shared ReadOnly addressHandle As QueueStack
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
End Class
