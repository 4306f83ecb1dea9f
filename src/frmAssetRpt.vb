' Declares the fields of an asset report form: three overlapping sets of grid text columns, a
' checkbox, a panel, two labels and the text of the asset query. The sets repeat fields such as
' serial number, spec, purchase date, department and zone under the prefixes l_, m_ and none. The
' m_ set adds three m_m_ columns, and the unprefixed set adds eight ufield columns. SQL_FROM holds
' the fixed FROM clause that goes after the select list in SQL_SELECT.
Imports mjLib.cModule
Imports mjLib.cString
Imports mjLib.cControl
Imports mjLib.extString
Imports mjLib.extControl
Imports mjLib.cLibTool
Imports mjLib.cLibFile
Imports mjLib.vXmlConfig
Imports mjLib.frmComLink
Imports AMSLib.cLibToolCom

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAssetRpt
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The l_ set starts at serialno and has no code, item, asset or model column, unlike the other
    ''' two sets. WithEvents lets Handles clauses bind to each column.
    ''' </summary>
    Friend WithEvents l_serialno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents l_spec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents l_buydate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents l_buyamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents l_deptname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents l_zonename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents l_offrname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents l_username As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents l_compname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents l_usestat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents l_bcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents l_bigo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These three double-prefixed columns exist only in the m_ set, so code that walks the sets in
    ''' parallel must allow for the extra columns.
    ''' </summary>
    Friend WithEvents m_m_regdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_m_bigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_m_username As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_itemname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_assetname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_modelname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_serialno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_spec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_buydate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_buyamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_deptname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_zonename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_offrname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_username As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_compname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_usestat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_bcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents m_bigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkHideEndData As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The unprefixed set has the m_ set's base columns, from code through bigo, plus the ufield
    ''' columns below.
    ''' </summary>
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents itemname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents assetname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents modelname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents serialno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents spec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents buydate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents buyamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents deptname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents zonename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents offrname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents username As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents compname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents usestat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bigo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The eight ufield columns belong only to the unprefixed set.
    ''' </summary>
    Friend WithEvents ufield1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufield8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label

#Region " 상수 SQL 모음 "
    ''' <summary>
    ''' Unlike SQL_FROM this is a plain field, not a Const, so its text can be set at run time.
    ''' Until then it is Nothing, and in VB Nothing &amp; SQL_FROM yields just the FROM text.
    ''' </summary>
    Private SQL_SELECT As String
    ''' <summary>
    ''' Inner joins drop any asset whose itemcode, deptcode or zonecode has no matching codetree
    ''' row. The left joins keep assets with no matching offrcode, usercode or custcode and return
    ''' NULL for those columns. For example, an asset with an unknown usercode still appears, with
    ''' empty uu fields. The codetree joins use the aliases ci, cd and cz, so each code reads its
    ''' own row. The leading space lets the clause be appended straight after the select list.
    ''' </summary>
    Private Const SQL_FROM As String = _
      " FROM assets AS a" & _
      " INNER JOIN codetree AS ci ON a.itemcode = ci.code" & _
      " INNER JOIN codetree AS cd ON a.deptcode = cd.code" & _
      " INNER JOIN codetree AS cz ON a.zonecode = cz.code" & _
      " LEFT JOIN local_user AS uf ON a.offrcode = uf.code" & _
      " LEFT JOIN local_user AS uu ON a.usercode = uu.code" & _
      " LEFT JOIN customer AS c ON a.custcode = c.code"

#End Region

End Class
