Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Desktopclient.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Overrides the current thread's CurrentUICulture property for all
        '  resource lookups using this strongly typed resource class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property ErrCheckSettings() As String
            Get
                Return ResourceManager.GetString("ErrCheckSettings", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrEmpRemovedOnServer() As String
            Get
                Return ResourceManager.GetString("ErrEmpRemovedOnServer", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrError() As String
            Get
                Return ResourceManager.GetString("ErrError", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrErrUpdOrder() As String
            Get
                Return ResourceManager.GetString("ErrErrUpdOrder", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrFileTooBig() As String
            Get
                Return ResourceManager.GetString("ErrFileTooBig", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrInvalidIAddress() As String
            Get
                Return ResourceManager.GetString("ErrInvalidIAddress", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrInvalidPortNumber() As String
            Get
                Return ResourceManager.GetString("ErrInvalidPortNumber", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrIPAddressNotSet() As String
            Get
                Return ResourceManager.GetString("ErrIPAddressNotSet", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrIPAddressNotSet2() As String
            Get
                Return ResourceManager.GetString("ErrIPAddressNotSet2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrLoadFile() As String
            Get
                Return ResourceManager.GetString("ErrLoadFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrMinorProbConnecting() As String
            Get
                Return ResourceManager.GetString("ErrMinorProbConnecting", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrNoItemsSelected() As String
            Get
                Return ResourceManager.GetString("ErrNoItemsSelected", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrNoValidWWW() As String
            Get
                Return ResourceManager.GetString("ErrNoValidWWW", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrServerDown() As String
            Get
                Return ResourceManager.GetString("ErrServerDown", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrUnexpDiscon() As String
            Get
                Return ResourceManager.GetString("ErrUnexpDiscon", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ExPartnerLogoLoadError() As String
            Get
                Return ResourceManager.GetString("ExPartnerLogoLoadError", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfCategory() As String
            Get
                Return ResourceManager.GetString("InfCategory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfChangesSent2Server() As String
            Get
                Return ResourceManager.GetString("InfChangesSent2Server", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfClosed() As String
            Get
                Return ResourceManager.GetString("InfClosed", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfCon2Server() As String
            Get
                Return ResourceManager.GetString("InfCon2Server", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfCreatedBy() As String
            Get
                Return ResourceManager.GetString("InfCreatedBy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfCustomer() As String
            Get
                Return ResourceManager.GetString("InfCustomer", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfDate() As String
            Get
                Return ResourceManager.GetString("InfDate", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfDescription() As String
            Get
                Return ResourceManager.GetString("InfDescription", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfValrolio() As String
            Get
                Return ResourceManager.GetString("InfValrolio", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfEmployee() As String
            Get
                Return ResourceManager.GetString("InfEmployee", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfEmployee2() As String
            Get
                Return ResourceManager.GetString("InfEmployee2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfFetchData() As String
            Get
                Return ResourceManager.GetString("InfFetchData", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfFetchOrders() As String
            Get
                Return ResourceManager.GetString("InfFetchOrders", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfFetchOutOurders() As String
            Get
                Return ResourceManager.GetString("InfFetchOutOurders", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfHelpLink() As String
            Get
                Return ResourceManager.GetString("InfHelpLink", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfInvReady1() As String
            Get
                Return ResourceManager.GetString("InfInvReady1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfInvReady2() As String
            Get
                Return ResourceManager.GetString("InfInvReady2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfItem() As String
            Get
                Return ResourceManager.GetString("InfItem", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfLinklabel1() As String
            Get
                Return ResourceManager.GetString("InfLinklabel1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfLinkLabel2() As String
            Get
                Return ResourceManager.GetString("InfLinkLabel2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfLUEngineNotFound() As String
            Get
                Return ResourceManager.GetString("InfLUEngineNotFound", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfMailto() As String
            Get
                Return ResourceManager.GetString("InfMailto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfMemo() As String
            Get
                Return ResourceManager.GetString("InfMemo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfMemo2() As String
            Get
                Return ResourceManager.GetString("InfMemo2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfMemoDeleted() As String
            Get
                Return ResourceManager.GetString("InfMemoDeleted", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfNoOutstOrders() As String
            Get
                Return ResourceManager.GetString("InfNoOutstOrders", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfNotAllItemPicked() As String
            Get
                Return ResourceManager.GetString("InfNotAllItemPicked", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfNothing2Print() As String
            Get
                Return ResourceManager.GetString("InfNothing2Print", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfNPCategory1() As String
            Get
                Return ResourceManager.GetString("InfNPCategory1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfNPSideBar1() As String
            Get
                Return ResourceManager.GetString("InfNPSideBar1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfNPSideBar2() As String
            Get
                Return ResourceManager.GetString("InfNPSideBar2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfNumbersOnly() As String
            Get
                Return ResourceManager.GetString("InfNumbersOnly", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfOpenImageFileDialog() As String
            Get
                Return ResourceManager.GetString("InfOpenImageFileDialog", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfOrderProcessed() As String
            Get
                Return ResourceManager.GetString("InfOrderProcessed", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfOrderTransferred() As String
            Get
                Return ResourceManager.GetString("InfOrderTransferred", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfOutOrderFetched() As String
            Get
                Return ResourceManager.GetString("InfOutOrderFetched", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfPleaseSelectTable() As String
            Get
                Return ResourceManager.GetString("InfPleaseSelectTable", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfPleaseWaitConnect2Server() As String
            Get
                Return ResourceManager.GetString("InfPleaseWaitConnect2Server", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfPrice() As String
            Get
                Return ResourceManager.GetString("InfPrice", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfProcRequested() As String
            Get
                Return ResourceManager.GetString("InfProcRequested", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfQty() As String
            Get
                Return ResourceManager.GetString("InfQty", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfReady() As String
            Get
                Return ResourceManager.GetString("InfReady", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfSelected() As String
            Get
                Return ResourceManager.GetString("InfSelected", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfSelectEmployee() As String
            Get
                Return ResourceManager.GetString("InfSelectEmployee", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfSendPrintReq() As String
            Get
                Return ResourceManager.GetString("InfSendPrintReq", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfServerMessage() As String
            Get
                Return ResourceManager.GetString("InfServerMessage", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfServerReady() As String
            Get
                Return ResourceManager.GetString("InfServerReady", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfSettingsSaved() As String
            Get
                Return ResourceManager.GetString("InfSettingsSaved", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfTable() As String
            Get
                Return ResourceManager.GetString("InfTable", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfTableClosed1() As String
            Get
                Return ResourceManager.GetString("InfTableClosed1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfTableClosed2() As String
            Get
                Return ResourceManager.GetString("InfTableClosed2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfTreeviewToolTip() As String
            Get
                Return ResourceManager.GetString("InfTreeviewToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfUMutated() As String
            Get
                Return ResourceManager.GetString("InfUMutated", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfUnregisteredVersion1() As String
            Get
                Return ResourceManager.GetString("InfUnregisteredVersion1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property INfUnregisteredVersion2() As String
            Get
                Return ResourceManager.GetString("INfUnregisteredVersion2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfUnRegVersion() As String
            Get
                Return ResourceManager.GetString("InfUnRegVersion", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfUnRegVersionPartner() As String
            Get
                Return ResourceManager.GetString("InfUnRegVersionPartner", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfUnRegVersionPartner2() As String
            Get
                Return ResourceManager.GetString("InfUnRegVersionPartner2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfWait4Client2Connect() As String
            Get
                Return ResourceManager.GetString("InfWait4Client2Connect", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfWebsite() As String
            Get
                Return ResourceManager.GetString("InfWebsite", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property InfWelcom2DTC() As String
            Get
                Return ResourceManager.GetString("InfWelcom2DTC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property QstCheck4Updates() As String
            Get
                Return ResourceManager.GetString("QstCheck4Updates", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property QstDYW2CloseTable() As String
            Get
                Return ResourceManager.GetString("QstDYW2CloseTable", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property QstPartnerPass() As String
            Get
                Return ResourceManager.GetString("QstPartnerPass", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property QstWhatTable2Print() As String
            Get
                Return ResourceManager.GetString("QstWhatTable2Print", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property QstWouldUIP() As String
            Get
                Return ResourceManager.GetString("QstWouldUIP", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
