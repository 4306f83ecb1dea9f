''' <summary>
''' Opens every screen on the main window's menus by clicking each menu item, found by name through
''' reflection. It collects form names from modal dialogs, which a handler records and closes as
''' they appear, and from the MDI children left open at the end. Logging in with demo:=False keeps
''' registered-only screens from being refused, and each expected form name must be among those
''' collected.
''' </summary>
Public Class ScreenTests
    ' Every screen of frmMain's menus opens without an exception from resources or missing files.
    <Fact>
    Public Sub EveryMenuScreenOpens()
        EnsureLogin(demo:=False)
        Dim names = {"mnuBaseItem", "mnuBaseCustomer", "mnuBaseUser", "mnuBaseAuth", "mnuAssetManage", "mnuAssetRpt",
                     "mnuAssetCard", "mnuAssetSum", "mnuAssetGraph", "mnuStocktaking", "mnuDepreCode", "mnuDepreManage",
                     "mnuDepreRpt10", "mnuDepreRpt20", "mnuOptionsDB", "mnuOptionsPC", "mnuToolBackup", "mnuToolClear",
                     "mnuToolimport", "mnuPdaRegist", "mnuPdaExport", "mnuPdaImport", "mnuPdaInstall"}
        Dim opened As New List(Of String)
        Run(Sub()
                For Each n In names
                    ' Menu items are read as properties, public or not, of the main form's
                    ' instance, so each name must match exactly.
                    Dim item = CType(Main.GetType().GetProperty(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).GetValue(Main), ToolStripMenuItem)
                    ' A fresh handler is set before each click, and Pump runs after it, so a
                    ' screen the click opens has appeared before the next item.
                    OnDialog(Of Form)(Sub(f)
                                          opened.Add(f.Name)
                                          f.Close()
                                      End Sub)
                    item.PerformClick()
                    Pump()
                Next
                opened.AddRange(Main.MdiChildren.Select(Function(f) f.Name))
                For Each f In Main.MdiChildren : f.Close() : Next
            End Sub)
        For Each f In {"frmItemMast", "frmCustomerMast", "frmUserMast", "frmAuthMast", "frmAssetsMast", "frmAssetRpt",
                       "frmAssetCard", "frmAssetSum", "frmAssetGraph", "frmStocktakingMast", "frmDepreCodeMast", "frmDepreMast",
                       "frmDepreRpt10", "frmDepreRpt20", "frmOptionsDB", "frmOptionsPC", "frmDataBackup_mysql", "frmDataClear",
                       "frmDataImport", "frmPdaRegist", "frmPdaExport", "frmPdaImport", "frmPdaInstall"}
            Assert.Contains(f, opened)
        Next
    End Sub
End Class
