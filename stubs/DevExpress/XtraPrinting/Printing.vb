' Stand-in for DevExpress printing (XtraPrinting, .Preview): the print-preview command values, the HTML and MHT export
' options the chart exports read, and the print-preview ribbon images. Written from this program's calls only.
Imports System.Drawing

Namespace DevExpress.XtraPrinting

    ''' <summary>
    ''' The library's PrintingSystemCommand has more members than these, such as Open, Save and
    ''' ExportXlsx, so only the commands listed here exist in this stub.
    ''' </summary>
    Public Enum PrintingSystemCommand
        ClosePreview
        Customize
        DocumentMap
        EditPageHF
        ExportCsv
        ExportFile
        ExportGraphic
        ExportHtm
        ExportMht
        ExportPdf
        ExportRtf
        ExportTxt
        ExportXls
        FillBackground
        Find
        HandTool
        Magnifier
        MultiplePages
        PageMargins
        PageOrientation
        PageSetup
        PaperSize
        Pointer
        Print
        PrintDirect
        Scale
        SendCsv
        SendFile
        SendGraphic
        SendMht
        SendPdf
        SendRtf
        SendTxt
        SendXls
        ShowFirstPage
        ShowLastPage
        ShowNextPage
        ShowPrevPage
        Watermark
        Zoom
        ZoomIn
        ZoomOut
    End Enum

    Public Class HtmlExportOptions
        Public Property CharacterSet As String = "utf-8"
        Public Property Title As String = ""
        Public Property RemoveSecondarySymbols As Boolean
    End Class

    Public Class MhtExportOptions
        Public Property CharacterSet As String = "utf-8"
        Public Property Title As String = ""
    End Class

End Namespace

Namespace DevExpress.XtraPrinting.Preview

    ''' <summary>Images of the print-preview commands: a plain glyph with the command's first letter (32 pixels for *Large).</summary>
    Public Class PrintRibbonControllerResources
        Public Shared _
            RibbonPrintPreview_ClosePreview, RibbonPrintPreview_ClosePreviewLarge, RibbonPrintPreview_Customize, 
            RibbonPrintPreview_CustomizeLarge, RibbonPrintPreview_DocumentMap, RibbonPrintPreview_DocumentMapLarge, 
            RibbonPrintPreview_EditPageHF, RibbonPrintPreview_EditPageHFLarge, RibbonPrintPreview_ExportCsv, 
            RibbonPrintPreview_ExportCsvLarge, RibbonPrintPreview_ExportFile, RibbonPrintPreview_ExportFileLarge, 
            RibbonPrintPreview_ExportGraphic, RibbonPrintPreview_ExportGraphicLarge, RibbonPrintPreview_ExportHtm, 
            RibbonPrintPreview_ExportHtmLarge, RibbonPrintPreview_ExportMht, RibbonPrintPreview_ExportMhtLarge, 
            RibbonPrintPreview_ExportPdf, RibbonPrintPreview_ExportPdfLarge, RibbonPrintPreview_ExportRtf, 
            RibbonPrintPreview_ExportRtfLarge, RibbonPrintPreview_ExportTxt, RibbonPrintPreview_ExportTxtLarge, 
            RibbonPrintPreview_ExportXls, RibbonPrintPreview_ExportXlsLarge, RibbonPrintPreview_FillBackground, 
            RibbonPrintPreview_FillBackgroundLarge, RibbonPrintPreview_Find, RibbonPrintPreview_FindLarge, 
            RibbonPrintPreview_HandTool, RibbonPrintPreview_Magnifier, RibbonPrintPreview_MultiplePages, 
            RibbonPrintPreview_MultiplePagesLarge, RibbonPrintPreview_PageMargins, RibbonPrintPreview_PageMarginsLarge, 
            RibbonPrintPreview_PageOrientation, RibbonPrintPreview_PageOrientationLarge, 
            RibbonPrintPreview_PageSetupDialog, RibbonPrintPreview_PaperSize, RibbonPrintPreview_PaperSizeLarge, 
            RibbonPrintPreview_Pointer, RibbonPrintPreview_Print, RibbonPrintPreview_PrintDirect, 
            RibbonPrintPreview_PrintDirectLarge, RibbonPrintPreview_PrintLarge, RibbonPrintPreview_Scale, 
            RibbonPrintPreview_ScaleLarge, RibbonPrintPreview_SendCsv, RibbonPrintPreview_SendCsvLarge, 
            RibbonPrintPreview_SendFile, RibbonPrintPreview_SendFileLarge, RibbonPrintPreview_SendGraphic, 
            RibbonPrintPreview_SendGraphicLarge, RibbonPrintPreview_SendMht, RibbonPrintPreview_SendMhtLarge, 
            RibbonPrintPreview_SendPdf, RibbonPrintPreview_SendPdfLarge, RibbonPrintPreview_SendRtf, 
            RibbonPrintPreview_SendRtfLarge, RibbonPrintPreview_SendTxt, RibbonPrintPreview_SendTxtLarge, 
            RibbonPrintPreview_SendXls, RibbonPrintPreview_SendXlsLarge, RibbonPrintPreview_ShowFirstPage, 
            RibbonPrintPreview_ShowFirstPageLarge, RibbonPrintPreview_ShowLastPage, RibbonPrintPreview_ShowLastPageLarge, 
            RibbonPrintPreview_ShowNextPage, RibbonPrintPreview_ShowNextPageLarge, RibbonPrintPreview_ShowPrevPage, 
            RibbonPrintPreview_ShowPrevPageLarge, RibbonPrintPreview_Watermark, RibbonPrintPreview_WatermarkLarge, 
            RibbonPrintPreview_Zoom, RibbonPrintPreview_ZoomIn, RibbonPrintPreview_ZoomInLarge, 
            RibbonPrintPreview_ZoomLarge, RibbonPrintPreview_ZoomOut, RibbonPrintPreview_ZoomOutLarge As Image
        Shared Sub New()
            For Each f In GetType(PrintRibbonControllerResources).GetFields()
                f.SetValue(Nothing, Glyph(f.Name))
            Next
        End Sub
        Public Shared Function Glyph(name As String) As Image
            Dim n = name.Substring(name.IndexOf("_"c) + 1), size = If(n.EndsWith("Large"), 32, 16)
            Dim b As New Bitmap(size, size)
            Using g = Graphics.FromImage(b), f As New Font(FontFamily.GenericSansSerif, size \ 2, FontStyle.Bold, GraphicsUnit.Pixel)
                g.FillRectangle(Brushes.LightSteelBlue, 1, 1, size - 3, size - 3)
                g.DrawRectangle(Pens.SteelBlue, 1, 1, size - 3, size - 3)
                g.DrawString(n.Substring(0, 1), f, Brushes.Navy, size \ 5, size \ 5)
            End Using
            Return b
        End Function
    End Class

End Namespace

''' <summary>The same images for designer code that names the class without its namespace.</summary>
Public Class PrintRibbonControllerResources : Inherits DevExpress.XtraPrinting.Preview.PrintRibbonControllerResources : End Class
