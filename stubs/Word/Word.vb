' Stand-in for Microsoft Word's interop assembly (Microsoft.Office.Interop.Word), which cannot be
' had here. Only the spell-check calls are here: a document keeps the text put into its range,
' CheckSpelling changes nothing, so the text comes back as it was sent.
' As in the interop assembly, Application is a COM interface whose class is ApplicationClass, so
' the program can hand it to Marshal.ReleaseComObject: ApplicationClass extends a COM-imported
' class whose COM part is an object of this process (ExtensibleClassFactory), and its members run
' here on the wrapper.

Namespace Microsoft.Office.Interop.Word

    Public Enum WdWindowState
        wdWindowStateNormal = 0
        wdWindowStateMaximize = 1
        wdWindowStateMinimize = 2
    End Enum

    <System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("5F0C9D2E-7A41-4C3B-9E55-0D6B1A7C2F01"),
     System.Runtime.InteropServices.CoClass(GetType(ApplicationClass))>
    Public Interface Application
        Property Visible As Boolean
        Property WindowState As WdWindowState
        ReadOnly Property Documents As Documents
        Sub Quit(Optional SaveChanges As Object = Nothing, Optional OriginalFormat As Object = Nothing, Optional RouteDocument As Object = Nothing)
    End Interface

    ''' <summary>The COM-imported class the stand-in's Word objects extend.</summary>
    <System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("5F0C9D2E-7A41-4C3B-9E55-0D6B1A7C2F02")>
    Public Class WordComObject
    End Class

    Public Class ApplicationClass
        Inherits WordComObject
        Implements Application

        ''' <summary>The state of each instance, keyed by the wrapper its members run on.</summary>
        Private Class State
            Public Visible As Boolean
            Public WindowState As WdWindowState
            Public ReadOnly Documents As New Documents
        End Class

        Private Shared ReadOnly s_State As New System.Runtime.CompilerServices.ConditionalWeakTable(Of Object, State)

        Shared Sub New()
            System.Runtime.InteropServices.ExtensibleClassFactory.RegisterObjectCreationCallback(AddressOf CreateComPart)
        End Sub

        ''' <summary>The COM part: this process's own object, seen through its COM interface.</summary>
        Private Shared Function CreateComPart(aggregator As IntPtr) As IntPtr
            Return System.Runtime.InteropServices.Marshal.GetIUnknownForObject(New Object)
        End Function

        Private ReadOnly Property Values As State
            Get
                Return s_State.GetValue(Me, Function(k) New State)
            End Get
        End Property

        Public Property Visible As Boolean Implements Application.Visible
            Get
                Return Values.Visible
            End Get
            Set(value As Boolean)
                Values.Visible = value
            End Set
        End Property

        Public Property WindowState As WdWindowState Implements Application.WindowState
            Get
                Return Values.WindowState
            End Get
            Set(value As WdWindowState)
                Values.WindowState = value
            End Set
        End Property

        Public ReadOnly Property Documents As Documents Implements Application.Documents
            Get
                Return Values.Documents
            End Get
        End Property

        Public Sub Quit(Optional SaveChanges As Object = Nothing, Optional OriginalFormat As Object = Nothing, Optional RouteDocument As Object = Nothing) Implements Application.Quit
        End Sub
    End Class

    Public Class Documents
        Public Function Add(Optional Template As Object = Nothing, Optional NewTemplate As Object = Nothing, Optional DocumentType As Object = Nothing, Optional Visible As Object = Nothing) As Document
            Return New Document
        End Function
    End Class

    Public Class Document
        Friend Text As String = ""

        Public Function Range(Optional Start As Object = Nothing, Optional [End] As Object = Nothing) As Range
            Return New Range(Me)
        End Function

        Public Sub Activate()
        End Sub

        Public Sub CheckSpelling(ParamArray Args() As Object)
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional OriginalFormat As Object = Nothing, Optional RouteDocument As Object = Nothing)
        End Sub
    End Class

    Public Class Range
        Private ReadOnly m_doc As Document

        Friend Sub New(doc As Document)
            m_doc = doc
        End Sub

        Public Property Text As String
            Get
                Return m_doc.Text
            End Get
            Set(value As String)
                m_doc.Text = value
            End Set
        End Property
    End Class

End Namespace
