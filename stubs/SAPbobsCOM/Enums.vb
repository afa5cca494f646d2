' Stand-in for the SAP Business One DI API (SAPbobsCOM): the enums the program names. Object types carry the ERP object codes the program also writes as numbers (13, 15, 17, 59, 60, 67, 202).
Namespace SAPbobsCOM
    Public Enum BoObjectTypes
        oBusinessPartners = 2
        oItems = 4
        oInvoices = 13
        oDeliveryNotes = 15
        oOrders = 17
        oInventoryGenEntry = 59
        oInventoryGenExit = 60
        oWarehouses = 64
        oStockTransfer = 67
        oProductionOrders = 202
        BoRecordset = 300
        oInventoryTransferRequest = 1250000001
    End Enum
    Public Enum BoWfTransOpt
        wf_RollBack = 0
        wf_Commit = 1
    End Enum
    Public Enum BoStatus
        bost_Open = 0
        bost_Close = 1
        bost_Paid = 2
    End Enum
    Public Enum ElecCommStatusEnum
        ecsPendingApproval = 0
        ecsRejected = 1
    End Enum
    Public Enum InvBaseDocTypeEnum
        InventoryTransferRequest = 1250000001
    End Enum
    Public Enum BoYesNoEnum
        tNO = 0
        tYES = 1
    End Enum
    Public Enum BoProductionOrderTypeEnum
        bopotStandard = 0
    End Enum
    Public Enum BoProductionOrderStatusEnum
        boposPlanned = 0
        boposReleased = 1
        boposClosed = 2
    End Enum
    Public Enum BoIssueMethod
        im_Backflush = 0
        im_Manual = 1
    End Enum
End Namespace
