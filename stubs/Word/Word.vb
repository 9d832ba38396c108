' Stand-in for Microsoft Word's interop assembly (Microsoft.Office.Interop.Word), which cannot be
' had here. Only the spell-check calls are here: a document keeps the text put into its range,
' CheckSpelling changes nothing, so the text comes back as it was sent.

Namespace Microsoft.Office.Interop.Word

    Public Enum WdWindowState
        wdWindowStateNormal = 0
        wdWindowStateMaximize = 1
        wdWindowStateMinimize = 2
    End Enum

    Public Class Application
        Public Property Visible As Boolean
        Public Property WindowState As WdWindowState
        Public ReadOnly Property Documents As New Documents

        Public Sub Quit(Optional SaveChanges As Object = Nothing, Optional OriginalFormat As Object = Nothing, Optional RouteDocument As Object = Nothing)
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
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
