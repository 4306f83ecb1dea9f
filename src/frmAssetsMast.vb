' Holds the fields of this form class: check boxes, a button and a grid column declared WithEvents
' so they can raise events, an XML config handle, two string fields, two DataTables, two child
' form references, and two indices with a rectangle.
Imports mjXmlConfig

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAssetsMast
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents usestat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkLeaveBcode As System.Windows.Forms.CheckBox
    Friend WithEvents btnSaveBarcodeTotal As System.Windows.Forms.Button
    Friend WithEvents chkAutoBarcode As System.Windows.Forms.CheckBox

    ' XML 환경파일
    Dim cfgFile As XmlConfig

    'frmAssetsMast 전용 변수 선언
    Private mSELECT As String
    Private mFROM As String


    'DataTable
    Private mTbl As DataTable

    'Interface Form
    Private mFrmSave As frmAssetsSave
    Private mFrmBatch As frmAssetsBatchEdit

    Private fromIndex As Integer
    Private dragIndex As Integer
    Private dragRect As Rectangle

    ''' <summary>
    ''' Kept apart from mTbl, so the form holds two independent tables.
    ''' </summary>
    Dim leaveTable As DataTable
    Dim m_sBarcodePrintModel As String
End Class
