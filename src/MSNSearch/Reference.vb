' Client proxy and message types for a SOAP search web service, built on the .NET XML Web Services
' client stack. A caller fills a SearchRequest, usually with one or more SourceRequest entries,
' and passes it to MSNSearchService.Search. Search serializes the request with XmlSerializer into
' a document-literal wrapped SOAP body and posts it to the service URL. The reply is deserialized
' into a SearchResponse, which holds SourceResponse entries that each carry Result items.
' BeginSearch and EndSearch run the same exchange asynchronously and are used as a pair.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MSNSearch

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Web.Services.WebServiceBindingAttribute(Name:="MSNSearchPortBinding", [Namespace]:="http://schemas.microsoft.com/MSNSearch/2005/09/fex"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class MSNSearchService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New()
            ' Each new instance targets this fixed endpoint; callers can reassign Url before
            ' calling Search to reach another host.
            Me.Url = "http://soap.search.msn.com:80/webservices.asmx"
        End Sub

        ''' <summary>
        ''' Wrapped style puts the Request parameter inside a Search element, and the attribute on
        ''' the return type reads the result from a Response child of the reply wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/MSNSearch/2005/09/fex/Search", RequestNamespace:="http://schemas.microsoft.com/MSNSearch/2005/09/fex", ResponseNamespace:="http://schemas.microsoft.com/MSNSearch/2005/09/fex", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Search(ByVal Request As SearchRequest) As <System.Xml.Serialization.XmlElementAttribute("Response")> SearchResponse
            ' Invoke sends the request synchronously and returns the deserialized return and out
            ' values; with no ByRef parameters, index 0 is the SearchResponse. A SOAP fault
            ' surfaces as a SoapException rather than as a Nothing result.
            Dim results() As Object = Me.Invoke("Search", New Object() {Request})
            Return CType(results(0), SearchResponse)
        End Function

        ''' <summary>
        ''' Starts the same call without blocking; callback runs when the reply arrives, and
        ''' asyncState is handed back through the returned IAsyncResult.
        ''' </summary>
        Public Function BeginSearch(ByVal Request As SearchRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Search", New Object() {Request}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Needs the IAsyncResult that BeginSearch returned; it waits for completion if necessary
        ''' and rethrows any failure from the call.
        ''' </summary>
        Public Function EndSearch(ByVal asyncResult As System.IAsyncResult) As SearchResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), SearchResponse)
        End Function
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/MSNSearch/2005/09/fex")> _
    Public Class SearchRequest

        Public AppID As String

        Public Query As String

        Public CultureInfo As String

        ''' <summary>
        ''' DefaultValue makes XmlSerializer omit the element when the field equals Moderate, so the
        ''' constructor sets the same value; changing one without the other changes what is sent.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(SafeSearchOptions.Moderate)> _
        Public SafeSearch As SafeSearchOptions

        <System.ComponentModel.DefaultValueAttribute(SearchFlags.None)> _
        Public Flags As SearchFlags

        Public Location As Location

        ''' <summary>
        ''' Null entries in Requests are skipped rather than written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Requests() As SourceRequest

        ''' <summary>
        ''' Sets each field that carries a DefaultValue, so a fresh request serializes without those
        ''' elements.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.SafeSearch = SafeSearchOptions.Moderate
            Me.Flags = SearchFlags.None
        End Sub
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/MSNSearch/2005/09/fex")> _
    Public Class Image

        Public ImageURL As String

        Public ImageWidth As Integer

        ''' <summary>
        ''' XmlSerializer writes ImageWidth only when this flag is True, and sets the flag when the
        ''' element appears in a response; a False flag means the width of 0 is not real data. Each
        ''' Specified field below pairs with its size field the same way.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public ImageWidthSpecified As Boolean

        Public ImageHeight As Integer

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public ImageHeightSpecified As Boolean

        Public ImageFileSize As Integer

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public ImageFileSizeSpecified As Boolean

        Public ThumbnailURL As String

        Public ThumbnailWidth As Integer

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public ThumbnailWidthSpecified As Boolean

        Public ThumbnailHeight As Integer

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public ThumbnailHeightSpecified As Boolean

        Public ThumbnailFileSize As Integer

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public ThumbnailFileSizeSpecified As Boolean

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/MSNSearch/2005/09/fex")> _
    Public Class Result

        Public Title As String

        Public Description As String

        Public Url As String

        Public DisplayUrl As String

        Public CacheUrl As String

        Public Source As String

        Public SearchTags As String

        Public Phone As String

        ''' <summary>
        ''' Unlike the Image sizes, this value-type field has no Specified flag, so it stays at
        ''' Date's default when the element is absent.
        ''' </summary>
        Public DateTime As Date

        Public Address As Address

        Public Location As Location

        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public SearchTagsArray() As SearchTag

        Public Summary As String

        Public ResultType As String

        Public Image As Image

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/MSNSearch/2005/09/fex")> _
    Public Class SourceRequest

        <System.ComponentModel.DefaultValueAttribute(SourceType.Web)> _
        Public Source As SourceType

        ''' <summary>
        ''' Only fields that differ from their DefaultValue are written; for example, Offset 20 with
        ''' Count 10 sends an Offset element but no Count element.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(0)> _
        Public Offset As Integer

        <System.ComponentModel.DefaultValueAttribute(10)> _
        Public Count As Integer

        Public FileType As String

        <System.ComponentModel.DefaultValueAttribute(SortByType.Default)> _
        Public SortBy As SortByType

        ''' <summary>
        ''' The default is a bitwise combination of three flags; a ResultFields value equal to
        ''' exactly that combination is omitted from the XML, and any other combination is written.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(ResultFieldMask.Title Or (ResultFieldMask.Description Or ResultFieldMask.Url))> _
        Public ResultFields As ResultFieldMask

        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public SearchTagFilters() As String

        ''' <summary>
        ''' Mirrors each DefaultValue above field for field, so an untouched SourceRequest sends
        ''' none of those elements.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.Source = SourceType.Web
            Me.Offset = 0
            Me.Count = 10
            Me.SortBy = SortByType.Default
            Me.ResultFields = (ResultFieldMask.Title Or (ResultFieldMask.Description Or ResultFieldMask.Url))
        End Sub
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/MSNSearch/2005/09/fex")> _
    Public Class SearchResponse

        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Responses() As SourceResponse

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/MSNSearch/2005/09/fex")> _
    Public Class SourceResponse

        Public Source As SourceType

        Public Total As Integer

        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Results() As Result

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    ''' <summary>
    ''' These types have no members, so XmlSerializer keeps nothing from any child elements inside
    ''' Location, Address or SearchTag elements in a reply.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/MSNSearch/2005/09/fex")> _
    Public Class Location
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/MSNSearch/2005/09/fex")> _
    Public Class Address
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/MSNSearch/2005/09/fex")> _
    Public Class SearchTag
    End Class

End Namespace
