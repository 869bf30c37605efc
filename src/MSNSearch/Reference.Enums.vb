Option Strict Off
Option Explicit On

Imports System

Namespace MSNSearch

    ''' <summary>
    ''' Flags enum whose members are single bits, so values can be combined with Or; All is its own
    ''' bit (1), not the union of the others, so All Or Title sets two distinct bits.
    ''' </summary>
    <System.FlagsAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/MSNSearch/2005/09/fex")>  _
    Public Enum ResultFieldMask As Integer

        All = 1

        Title = 2

        Description = 4

        Url = 8

        DisplayUrl = 16

        CacheUrl = 32

        Source = 64

        SearchTags = 128

        Phone = 256

        DateTime = 512

        Address = 1024

        Location = 2048

        SearchTagsArray = 4096

        Summary = 8192

        ResultType = 16384

        Image = 32768
    End Enum

    ''' <summary>
    ''' Only one option is chosen at a time; Moderate is 0, so an unset field of this type defaults
    ''' to Moderate.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/MSNSearch/2005/09/fex")>  _
    Public Enum SafeSearchOptions As Integer

        Moderate = 0

        Strict = 1

        Off = 2
    End Enum

    ''' <summary>
    ''' None is the bit 1 rather than 0, so a zero value matches no named member and None can be
    ''' Or'ed with other flags.
    ''' </summary>
    <System.FlagsAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/MSNSearch/2005/09/fex")>  _
    Public Enum SearchFlags As Integer

        None = 1

        MarkQueryWords = 2

        DisableSpellCorrectForSpecialWords = 4

        DisableHostCollapsing = 8

        DisableLocationDetection = 16
    End Enum

    ''' <summary>
    ''' Although marked as flags, each member is a separate bit, so Default Or Distance gives 5.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/MSNSearch/2005/09/fex"),  _
     System.FlagsAttribute()>  _
    Public Enum SortByType As Integer

        [Default] = 1

        Relevance = 2

        Distance = 4
    End Enum

    ''' <summary>
    ''' Values run 0 to 8 without gaps and are not bits, so each value names exactly one source.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/MSNSearch/2005/09/fex")>  _
    Public Enum SourceType As Integer

        Web = 0

        News = 1

        Ads = 2

        InlineAnswers = 3

        PhoneBook = 4

        WordBreaker = 5

        Spelling = 6

        QueryLocation = 7

        Image = 8
    End Enum
End Namespace
