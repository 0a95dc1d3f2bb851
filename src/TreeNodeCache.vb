' Keeps module-private TreeNode references, one per named data field, plus an integer item count,
' and exposes two public handlers that open an item from a picked node. Both handlers do the same
' thing: they pass their first string argument to FormulaSolver.StartProcess with an empty second
' argument and ignore their two integer arguments. Nothing else in this module reads or writes the
' node fields.
Imports System.Windows

Module TreeNodeCache
    ''' <summary>
    ''' Dim inside a Module makes this field private to the module, and as an Integer it starts at
    ''' 0.
    ''' </summary>
    Dim m_int_store_num_items_prosim_data_tree As Integer
    ''' <summary>
    ''' Each TreeNode field below is private to this module and holds Nothing until something here
    ''' assigns it.
    ''' </summary>
    Dim trv_prosimdata_node_varam_time As TreeNode
    Dim trv_prosimdata_node_varam_baro_alt As TreeNode
    Dim trv_prosimdata_node_varam_press_alt As TreeNode
    Dim trv_prosimdata_node_varam_radio_ht_agl As TreeNode
    Dim trv_prosimdata_node_varam_cur_a_s As TreeNode
    Dim trv_prosimdata_node_varam_groundspd As TreeNode
    Dim trv_prosimdata_node_varam_verticalspd As TreeNode
    Dim trv_prosimdata_node_varam_yoke_elev As TreeNode
    Dim trv_prosimdata_node_varam_yoke_ail As TreeNode
    Dim trv_prosimdata_node_varam_rudder As TreeNode
    Dim trv_prosimdata_node_varam_flaps As TreeNode
    Dim trv_prosimdata_node_varam_stall_str_ft As TreeNode
    Dim trv_prosimdata_node_varam_kollsman_press As TreeNode
    Dim trv_prosimdata_node_varam_press_diff As TreeNode
    Dim trv_prosimdata_node_varam_tot_air_temp As TreeNode
    Dim trv_prosimdata_node_varam_heading As TreeNode
    Dim trv_prosimdata_node_varam_flight_path_angle As TreeNode
    Dim trv_prosimdata_node_varam_speedbrakes As TreeNode
    Dim trv_prosimdata_node_varam_gross_wght As TreeNode
    Dim trv_prosimdata_node_varam_lat As TreeNode
    Dim trv_prosimdata_node_varam_long As TreeNode
    Dim trv_prosimdata_node_varam_pitch As TreeNode
    Dim trv_prosimdata_node_varam_bank As TreeNode
    Dim trv_prosimdata_node_varam_throttle As TreeNode
    Dim trv_prosimdata_node_varam_aoa As TreeNode
    Dim trv_prosimdata_node_varam_fuelqty As TreeNode
    Dim trv_prosimdata_node_varam_fuelused As TreeNode
    Dim trv_prosimdata_node_varam_an As TreeNode
    Dim trv_prosimdata_node_varam_ap As TreeNode
    Dim trv_prosimdata_node_varam_ar As TreeNode
    Dim trv_prosimdata_node_varam_misc As TreeNode

    ''' <summary>
    ''' Data page: opens the item the picked node names.
    ''' </summary>
    Public Sub HandleSelection(ByVal c As String, ByVal d As Integer, ByVal f As Integer)
        ' Only c reaches StartProcess, and the second argument is always String.Empty, so d and f
        ' have no effect on the result.
        FormulaSolver.StartProcess(c, String.Empty)
    End Sub

    ''' <summary>
    ''' Units tree's spreadsheet group: opens the spreadsheet the picked node names.
    ''' </summary>
    Public Sub ReadSpreadsheet(ByVal c As String, ByVal e As Integer, ByVal f As Integer)
        ' This is identical to HandleSelection apart from its name, so any change to how a picked
        ' item is opened has to be made in both subs.
        FormulaSolver.StartProcess(c, String.Empty)
    End Sub
End Module
