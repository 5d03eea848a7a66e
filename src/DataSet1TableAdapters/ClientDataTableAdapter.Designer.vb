Namespace DataSet1TableAdapters

    '''<summary>
    '''Adapter of DataSet1.ClientData. The report program never fills that table: only ClearBeforeFill is set.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class ClientDataTableAdapter
        Inherits DataSet1TableAdapterBase
    End Class

End Namespace
