''' <summary>
''' What a master form does with its one record.
''' </summary>
Public Interface IMaster
    Function wf_Isvalid() As Boolean
    Sub wp_Add()
    Sub wp_Clear()
    Sub wp_Delete()
    Sub wp_Edit()
    Sub wp_Fill()
    Sub wp_Retrieve()
End Interface

''' <summary>
''' A transaction form does the same steps over its lines.
''' </summary>
Public Interface ITransaction
    Inherits IMaster
End Interface
