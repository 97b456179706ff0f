' Stand-in for the Vintasoft.Twain scanner library: a plain device whose one scanner yields the page images found in the folder named by the environment variable EMR_TWAIN_SCAN_FOLDER (no folder, no device). Licence registration is never granted.
Imports System.IO

Namespace Global.Vintasoft.Twain

    Public Class TwainException
        Inherits Exception

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Enum AcquireModalState
        None = 0
        ImageAcquired = 1
        ScanCanceled = 2
        ScanFailed = 3
    End Enum

    ''' <summary>Library-wide settings; only the registration call the code makes.</summary>
    Public Class TwainGlobalSettings
        ''' <summary>
        ''' The stand-in holds no key list, so no key can be checked and every registration is
        ''' refused: the library stays unregistered. The refusal is written to the trace log.
        ''' </summary>
        Public Sub Register(userName As String, userEmail As String, registrationCode As String)
            System.Diagnostics.Trace.WriteLine("Vintasoft.Twain stand-in: registration for '" & userName & "' refused (no valid key).")
        End Sub
    End Class

    Public Class DeviceInfo
        Public ReadOnly Property ProductName As String

        Friend Sub New(productName As String)
            Me.ProductName = productName
        End Sub
    End Class

    ''' <summary>One acquired page.</summary>
    Public Class AcquiredImage
        Implements IDisposable

        Private _bitmap As Bitmap

        Friend Sub New(bitmap As Bitmap)
            _bitmap = bitmap
        End Sub

        ''' <summary>Returns the page; with copy True a new bitmap the caller owns.</summary>
        Public Function GetAsBitmap(copy As Boolean) As Bitmap
            If _bitmap Is Nothing Then Throw New TwainException("The image is disposed.")
            If copy Then Return New Bitmap(_bitmap)
            Return _bitmap
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _bitmap?.Dispose()
            _bitmap = Nothing
        End Sub
    End Class

    ''' <summary>A scanner that feeds the image files of one folder, in name order, one per page.</summary>
    Public Class Device
        Private ReadOnly _folder As String
        Private _pages As Queue(Of String)
        Private _isOpen As Boolean

        Public ReadOnly Property Info As DeviceInfo
        Public Property ShowUI As Boolean
        Public Property ShowIndicators As Boolean
        Public Property DisableAfterAcquire As Boolean
        Public Property CloseAfterModalAcquire As Boolean
        Public ReadOnly Property AcquiredImage As AcquiredImage
        Public ReadOnly Property ErrorString As String = ""

        Friend Sub New(folder As String)
            _folder = folder
            Info = New DeviceInfo("Folder Scanner (" & Path.GetFileName(folder.TrimEnd(Path.DirectorySeparatorChar)) & ")")
        End Sub

        ''' <summary>
        ''' Each call yields the next page. After the last page it reports None once and the next
        ''' call starts a new pass over the folder.
        ''' </summary>
        Public Function AcquireModal() As AcquireModalState
            If Not _isOpen Then
                _ErrorString = ""
                If Not Directory.Exists(_folder) Then
                    _ErrorString = "The scan folder does not exist: " & _folder
                    Return AcquireModalState.ScanFailed
                End If
                Dim exts = {".bmp", ".png", ".jpg", ".jpeg", ".gif", ".tif", ".tiff"}
                _pages = New Queue(Of String)(Directory.GetFiles(_folder).
                    Where(Function(f) exts.Contains(Path.GetExtension(f).ToLowerInvariant())).
                    OrderBy(Function(f) f, StringComparer.OrdinalIgnoreCase))
                _isOpen = True
            End If

            If _pages.Count = 0 Then
                _isOpen = False
                Return AcquireModalState.None
            End If

            Dim file = _pages.Dequeue()
            Try
                Using img = Image.FromFile(file)
                    _AcquiredImage = New AcquiredImage(New Bitmap(img))
                End Using
                Return AcquireModalState.ImageAcquired
            Catch ex As Exception
                _ErrorString = Path.GetFileName(file) & ": " & ex.Message
                Return AcquireModalState.ScanFailed
            End Try
        End Function

        Public Sub Close()
            _isOpen = False
            _pages = Nothing
        End Sub
    End Class

    Public Class DeviceCollection
        Implements IEnumerable(Of Device)

        Private ReadOnly _list As New List(Of Device)

        Friend Sub Add(d As Device)
            _list.Add(d)
        End Sub

        Friend Sub Clear()
            _list.Clear()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Device
            Get
                Return _list(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of Device) Implements IEnumerable(Of Device).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    ''' <summary>Finds the folder scanner and lets the user pick the default device.</summary>
    Public Class DeviceManager
        Implements IDisposable

        Public Const FolderVariable As String = "EMR_TWAIN_SCAN_FOLDER"

        Private ReadOnly _owner As IWin32Window
        Private _isOpen As Boolean

        Public Property IsTwain2Compatible As Boolean = True
        Public ReadOnly Property Devices As New DeviceCollection
        Public Property DefaultDevice As Device

        Public Sub New(owner As IWin32Window)
            _owner = owner
        End Sub

        ''' <summary>The manager is always there; whether a device exists is decided on Open.</summary>
        Public ReadOnly Property IsTwainAvailable As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>The folder device has no bitness; nothing changes.</summary>
        Public Sub Use32BitDevices()
        End Sub

        Public Sub Open()
            Devices.Clear()
            Dim folder = Environment.GetEnvironmentVariable(FolderVariable)
            If Not String.IsNullOrWhiteSpace(folder) AndAlso Directory.Exists(folder) Then
                Devices.Add(New Device(folder))
            End If
            DefaultDevice = If(Devices.Count > 0, Devices(0), Nothing)
            _isOpen = True
        End Sub

        ''' <summary>Lists the devices; returns False when the user cancels or there is none.</summary>
        Public Function ShowDefaultDeviceSelectionDialog() As Boolean
            If Not _isOpen Then Throw New TwainException("The device manager is not open.")
            If Devices.Count = 0 Then Return False
            Using dlg As New Form With {.Text = "Select source", .FormBorderStyle = FormBorderStyle.FixedDialog,
                                         .StartPosition = FormStartPosition.CenterParent, .ClientSize = New Size(320, 200),
                                         .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
                Dim lst As New ListBox With {.Dock = DockStyle.Top, .Height = 150}
                For Each d In Devices
                    lst.Items.Add(d.Info.ProductName)
                Next
                lst.SelectedIndex = Math.Max(0, If(DefaultDevice Is Nothing, 0, Devices.ToList.IndexOf(DefaultDevice)))
                Dim ok As New Button With {.Text = "Select", .DialogResult = DialogResult.OK, .Location = New Point(150, 162)}
                Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(235, 162)}
                dlg.Controls.AddRange({lst, ok, cancel})
                dlg.AcceptButton = ok
                dlg.CancelButton = cancel
                If dlg.ShowDialog(_owner) <> DialogResult.OK OrElse lst.SelectedIndex < 0 Then Return False
                DefaultDevice = Devices(lst.SelectedIndex)
                Return True
            End Using
        End Function

        Public Sub Close()
            For Each d In Devices
                d.Close()
            Next
            _isOpen = False
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

End Namespace
