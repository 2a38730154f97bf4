' Stand-in for TX Text Control (namespace TXTextControl): the enums this program uses (uiTextControl,
' uiTemplateTextControl, frmTemplate and the dlgHyperLink / dlgPageNumbers / dlgHeaderSettings dialogs).
' Both spellings the two editors use are given (e.g. HeaderFooterType.Header and .HeaderOddPages).

Namespace TXTextControl

    Public Enum StreamType
        InternalFormat
        InternalUnicodeFormat
        RichTextFormat
        PlainText
        AdobePDF
    End Enum

    Public Enum StringStreamType
        RichTextFormat
        PlainText
    End Enum

    Public Enum BinaryStreamType
        InternalFormat
        InternalUnicodeFormat
    End Enum

    Public Enum ViewMode
        PageView
        DraftView
        NormalView = DraftView
    End Enum

    <Flags()> Public Enum FindOptions
        None = 0
        MatchCase = 1
        WholeWord = 2
    End Enum

    Public Enum ImageInsertionMode
        InsertingInline
        CurrentParagraph
    End Enum

    Public Enum ImageSaveMode
        SaveAsData
        SaveAsReference
    End Enum

    Public Enum TextFrameInsertionMode
        InsertingInline
        CurrentParagraph
    End Enum

    Public Enum NumberFormat
        ArabicCharacters
        Arabic = ArabicCharacters
        SmallRomanCharacters
        SmallRoman = SmallRomanCharacters
        LargeRomanCharacters
        LargeRoman = LargeRomanCharacters
        SmallLetters
        Letters = SmallLetters
        LargeLetters
        CapitalLetters = LargeLetters
    End Enum

    Public Enum TableAddPosition
        Before
        After
    End Enum

    Public Enum ListType
        None
        Bullet
        BulletList = Bullet
        ArabicNumbers
        NumberList = ArabicNumbers
    End Enum

    ''' <summary>Underline of the selection. The editors toggle between Single (&amp;H5200) and None (&amp;H4210).</summary>
    Public Enum FontUnderlineStyle
        None = &H4210
        [Single] = &H5200
        ColorSingle = &H5201
        DottedColor = &H5202
    End Enum

    ''' <summary>Header and footer kinds; All (AllPages) stands for the four together.</summary>
    <Flags()> Public Enum HeaderFooterType
        Header = 1
        HeaderOddPages = Header
        Footer = 2
        FooterOddPages = Footer
        FirstPageHeader = 4
        HeaderFirstPage = FirstPageHeader
        FirstPageFooter = 8
        FooterFirstPage = FirstPageFooter
        All = 15
        AllPages = All
    End Enum

End Namespace
