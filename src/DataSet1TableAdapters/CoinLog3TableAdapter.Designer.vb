Namespace DataSet1TableAdapters

    '''<summary>
    '''Named only by TableAdapterManager.CoinLog3TableAdapter, which frmCPLogAll sets to Nothing.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Public Class CoinLog3TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class

End Namespace
