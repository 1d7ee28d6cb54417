' Declares two enums that name the quote-mark and field-separator choices within the CsvIO
' namespace.
Option Strict On
Option Explicit On




Namespace PrivoVel.Utilities.CsvIO



#Region " CsvFile/CsvFileInfo/QuotationMark/Delimiter "


    Public Enum QuotationMark

        [Double]

        None

    End Enum


    Public Enum Delimiter

        Comma

        Tab

    End Enum


#End Region


End Namespace
