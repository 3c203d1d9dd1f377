Namespace My.Resources
    ' PLACEHOLDERS
    Friend Module WindowTitle
        Friend ReadOnly Property WindowTitleMainXlsImport As String = ""
    End Module
    Namespace xml
        Friend Module xmlFileName
            Friend ReadOnly Property fenreNorDocumentsMapping As String = ""
        End Module
    End Namespace
    Namespace Form
        Friend Module List
            Friend ReadOnly Property ComboBoxItemDoNotImport As String = "nicht importieren"
            Friend ReadOnly Property ComboBoxItemFormula As String = ""
        End Module
        Friend Module Notify
            Friend ReadOnly Property ExcelSheetNotFind As String = ""
        End Module
    End Namespace
End Namespace
