Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Partial Public NotInheritable Class OrderHeader
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of OrderHeader, OrderHeader.DetailsClass)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New()
        Me.New(Nothing)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of OrderHeader))
        MyBase.New(entitySet)
        Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).Initialize(Me)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property Application() As Global.Microsoft.LightSwitch.IApplication(Of LightSwitchApplication.DataWorkspace)
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property DataWorkspace() As LightSwitchApplication.DataWorkspace
        Get
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Id() As Integer
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Integer)(Me, OrderHeader.DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Integer)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Integer)(Me, OrderHeader.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property OrderNumber() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of String)(Me, OrderHeader.DetailsClass.PropertySetProperties.OrderNumber)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of String)(Me, OrderHeader.DetailsClass.PropertySetProperties.OrderNumber, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property OrderDate() As Date
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Date)(Me, OrderHeader.DetailsClass.PropertySetProperties.OrderDate)
        End Get
        Set(ByVal value As Date)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Date)(Me, OrderHeader.DetailsClass.PropertySetProperties.OrderDate, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property OrderStatus() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of String)(Me, OrderHeader.DetailsClass.PropertySetProperties.OrderStatus)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of String)(Me, OrderHeader.DetailsClass.PropertySetProperties.OrderStatus, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property LoadDate() As Date
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Date)(Me, OrderHeader.DetailsClass.PropertySetProperties.LoadDate)
        End Get
        Set(ByVal value As Date)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Date)(Me, OrderHeader.DetailsClass.PropertySetProperties.LoadDate, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property UnloadDate() As Date
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Date)(Me, OrderHeader.DetailsClass.PropertySetProperties.UnloadDate)
        End Get
        Set(ByVal value As Date)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Date)(Me, OrderHeader.DetailsClass.PropertySetProperties.UnloadDate, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Quantity() As Integer
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Integer)(Me, OrderHeader.DetailsClass.PropertySetProperties.Quantity)
        End Get
        Set(ByVal value As Integer)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Integer)(Me, OrderHeader.DetailsClass.PropertySetProperties.Quantity, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property TotalCharge() As Decimal
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Decimal)(Me, OrderHeader.DetailsClass.PropertySetProperties.TotalCharge)
        End Get
        Set(ByVal value As Decimal)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Decimal)(Me, OrderHeader.DetailsClass.PropertySetProperties.TotalCharge, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property CommissionPercent() As Decimal
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Decimal)(Me, OrderHeader.DetailsClass.PropertySetProperties.CommissionPercent)
        End Get
        Set(ByVal value As Decimal)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Decimal)(Me, OrderHeader.DetailsClass.PropertySetProperties.CommissionPercent, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property CommissionAmount() As Decimal
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Decimal)(Me, OrderHeader.DetailsClass.PropertySetProperties.CommissionAmount)
        End Get
        Set(ByVal value As Decimal)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Decimal)(Me, OrderHeader.DetailsClass.PropertySetProperties.CommissionAmount, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property TDSPercent() As Decimal
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Decimal)(Me, OrderHeader.DetailsClass.PropertySetProperties.TDSPercent)
        End Get
        Set(ByVal value As Decimal)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Decimal)(Me, OrderHeader.DetailsClass.PropertySetProperties.TDSPercent, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property TDS() As Decimal
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Decimal)(Me, OrderHeader.DetailsClass.PropertySetProperties.TDS)
        End Get
        Set(ByVal value As Decimal)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Decimal)(Me, OrderHeader.DetailsClass.PropertySetProperties.TDS, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property NetAmount() As Decimal
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Decimal)(Me, OrderHeader.DetailsClass.PropertySetProperties.NetAmount)
        End Get
        Set(ByVal value As Decimal)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of Decimal)(Me, OrderHeader.DetailsClass.PropertySetProperties.NetAmount, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property PaidBy() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of String)(Me, OrderHeader.DetailsClass.PropertySetProperties.PaidBy)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of String)(Me, OrderHeader.DetailsClass.PropertySetProperties.PaidBy, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property PaidAmount() As Decimal?
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of Decimal?)(Me, OrderHeader.DetailsClass.PropertySetProperties.PaidAmount)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Source() As LightSwitchApplication.Source
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of LightSwitchApplication.Source)(Me, OrderHeader.DetailsClass.PropertySetProperties.Source)
        End Get
        Set(ByVal value As LightSwitchApplication.Source)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of LightSwitchApplication.Source)(Me, OrderHeader.DetailsClass.PropertySetProperties.Source, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Destination() As LightSwitchApplication.Destination
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of LightSwitchApplication.Destination)(Me, OrderHeader.DetailsClass.PropertySetProperties.Destination)
        End Get
        Set(ByVal value As LightSwitchApplication.Destination)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of LightSwitchApplication.Destination)(Me, OrderHeader.DetailsClass.PropertySetProperties.Destination, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property TruckOwner() As LightSwitchApplication.TruckOwner
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of LightSwitchApplication.TruckOwner)(Me, OrderHeader.DetailsClass.PropertySetProperties.TruckOwner)
        End Get
        Set(ByVal value As LightSwitchApplication.TruckOwner)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of LightSwitchApplication.TruckOwner)(Me, OrderHeader.DetailsClass.PropertySetProperties.TruckOwner, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Carrier() As LightSwitchApplication.Carrier
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of LightSwitchApplication.Carrier)(Me, OrderHeader.DetailsClass.PropertySetProperties.Carrier)
        End Get
        Set(ByVal value As LightSwitchApplication.Carrier)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of LightSwitchApplication.Carrier)(Me, OrderHeader.DetailsClass.PropertySetProperties.Carrier, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Product() As LightSwitchApplication.Product
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of LightSwitchApplication.Product)(Me, OrderHeader.DetailsClass.PropertySetProperties.Product)
        End Get
        Set(ByVal value As LightSwitchApplication.Product)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of LightSwitchApplication.Product)(Me, OrderHeader.DetailsClass.PropertySetProperties.Product, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property InvoiceHeader() As LightSwitchApplication.InvoiceHeader
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of LightSwitchApplication.InvoiceHeader)(Me, OrderHeader.DetailsClass.PropertySetProperties.InvoiceHeader)
        End Get
        Set(ByVal value As LightSwitchApplication.InvoiceHeader)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).SetValue(Of LightSwitchApplication.InvoiceHeader)(Me, OrderHeader.DetailsClass.PropertySetProperties.InvoiceHeader, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property PaymentDetails() As Global.Microsoft.LightSwitch.Framework.EntityCollection(Of LightSwitchApplication.PaymentDetail)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetValue(Of LightSwitchApplication.PaymentDetail)(Me, OrderHeader.DetailsClass.PropertySetProperties.PaymentDetails)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property PaymentDetailsQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of LightSwitchApplication.PaymentDetail)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).GetQuery(Of LightSwitchApplication.PaymentDetail)(Me, OrderHeader.DetailsClass.PropertySetProperties.PaymentDetails)
        End Get
    End Property

    ' Extensibility hooks. The user-code part of the class may implement any of these.
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub OrderHeader_Created()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Id_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Id_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub OrderNumber_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub OrderNumber_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub OrderDate_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub OrderDate_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub OrderStatus_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub OrderStatus_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub LoadDate_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub LoadDate_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub UnloadDate_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub UnloadDate_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Quantity_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Quantity_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub TotalCharge_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub TotalCharge_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub CommissionPercent_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub CommissionPercent_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub CommissionAmount_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub CommissionAmount_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub TDSPercent_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub TDSPercent_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub TDS_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub TDS_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub NetAmount_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub NetAmount_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub PaidBy_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub PaidBy_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub PaidAmount_Compute(ByRef result As Decimal?)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub PaidAmount_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Source_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Source_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Destination_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Destination_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub TruckOwner_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub TruckOwner_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Carrier_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Carrier_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Product_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Product_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub InvoiceHeader_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub InvoiceHeader_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass, OrderHeader.DetailsClass.IImplementation, OrderHeader.DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of OrderHeader, OrderHeader.DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of OrderHeader, OrderHeader.DetailsClass))

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Id As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Integer).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _OrderNumber As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _OrderDate As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _OrderStatus As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _LoadDate As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _UnloadDate As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Quantity As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Integer).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _TotalCharge As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _CommissionPercent As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _CommissionAmount As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _TDSPercent As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _TDS As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _NetAmount As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _PaidBy As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _PaidAmount As Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal?).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Source As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Source).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Destination As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Destination).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _TruckOwner As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.TruckOwner).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Carrier As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Carrier).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Product As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Product).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _InvoiceHeader As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.InvoiceHeader).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _PaymentDetails As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.PaymentDetail).Data

        Public Sub New()
            MyBase.New()
        End Sub

        Shared Sub New()
            ' Reading one shared entry forces PropertySetProperties to build all of its entries.
            Dim initializeEntry As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Integer).Entry = OrderHeader.DetailsClass.PropertySetProperties.Id
        End Sub

#Region "Entry"
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __OrderHeaderEntry As New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of OrderHeader, OrderHeader.DetailsClass).Entry( _
                                AddressOf __OrderHeader_CreateNew, _
                                AddressOf __OrderHeader_Created, _
                                AddressOf __OrderHeader_AllowSaveWithErrors)

        Private Shared Function __OrderHeader_CreateNew(ByVal es As Microsoft.LightSwitch.Framework.EntitySet(Of OrderHeader)) As OrderHeader
            Return New OrderHeader(es)
        End Function

        Private Shared Sub __OrderHeader_Created(ByVal e As OrderHeader)
            e.OrderHeader_Created()
        End Sub

        Private Shared Function __OrderHeader_AllowSaveWithErrors(ByVal e As OrderHeader) As Boolean
            Return False
        End Function
#End Region

        Public Shadows ReadOnly Property Commands() As Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of OrderHeader, OrderHeader.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Shadows ReadOnly Property Methods() As Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of OrderHeader, OrderHeader.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        Public Shadows ReadOnly Property Properties() As OrderHeader.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of OrderHeader, OrderHeader.DetailsClass)

            Public Sub New()
                MyBase.New()
            End Sub

            Public ReadOnly Property Id() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.Id), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property OrderNumber() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.OrderNumber), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property OrderDate() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.OrderDate), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date))
                End Get
            End Property

            Public ReadOnly Property OrderStatus() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.OrderStatus), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property LoadDate() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.LoadDate), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date))
                End Get
            End Property

            Public ReadOnly Property UnloadDate() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.UnloadDate), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date))
                End Get
            End Property

            Public ReadOnly Property Quantity() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.Quantity), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property TotalCharge() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.TotalCharge), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal))
                End Get
            End Property

            Public ReadOnly Property CommissionPercent() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.CommissionPercent), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal))
                End Get
            End Property

            Public ReadOnly Property CommissionAmount() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.CommissionAmount), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal))
                End Get
            End Property

            Public ReadOnly Property TDSPercent() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.TDSPercent), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal))
                End Get
            End Property

            Public ReadOnly Property TDS() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.TDS), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal))
                End Get
            End Property

            Public ReadOnly Property NetAmount() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.NetAmount), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal))
                End Get
            End Property

            Public ReadOnly Property PaidBy() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.PaidBy), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property PaidAmount() As Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal?)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.PaidAmount), Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal?))
                End Get
            End Property

            Public ReadOnly Property Source() As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Source)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.Source), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Source))
                End Get
            End Property

            Public ReadOnly Property Destination() As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Destination)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.Destination), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Destination))
                End Get
            End Property

            Public ReadOnly Property TruckOwner() As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.TruckOwner)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.TruckOwner), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.TruckOwner))
                End Get
            End Property

            Public ReadOnly Property Carrier() As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Carrier)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.Carrier), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Carrier))
                End Get
            End Property

            Public ReadOnly Property Product() As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Product)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.Product), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Product))
                End Get
            End Property

            Public ReadOnly Property InvoiceHeader() As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.InvoiceHeader)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.InvoiceHeader), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.InvoiceHeader))
                End Get
            End Property

            Public ReadOnly Property PaymentDetails() As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.PaymentDetail)
                Get
                    Return TryCast(MyBase.GetItem(OrderHeader.DetailsClass.PropertySetProperties.PaymentDetails), Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.PaymentDetail))
                End Get
            End Property
        End Class

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Friend Class PropertySetProperties

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()
                MyBase.New()
            End Sub

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Id As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Integer).Entry( _
                "Id", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Integer).Data)(AddressOf _Id_Stub), _
                AddressOf _Id_ComputeIsReadOnly, _
                AddressOf _Id_Validate, _
                AddressOf _Id_GetImplementationValue, _
                AddressOf _Id_SetImplementationValue, _
                AddressOf _Id_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly OrderNumber As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String).Entry( _
                "OrderNumber", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String).Data)(AddressOf _OrderNumber_Stub), _
                AddressOf _OrderNumber_ComputeIsReadOnly, _
                AddressOf _OrderNumber_Validate, _
                AddressOf _OrderNumber_GetImplementationValue, _
                AddressOf _OrderNumber_SetImplementationValue, _
                AddressOf _OrderNumber_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly OrderDate As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date).Entry( _
                "OrderDate", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date).Data)(AddressOf _OrderDate_Stub), _
                AddressOf _OrderDate_ComputeIsReadOnly, _
                AddressOf _OrderDate_Validate, _
                AddressOf _OrderDate_GetImplementationValue, _
                AddressOf _OrderDate_SetImplementationValue, _
                AddressOf _OrderDate_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly OrderStatus As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String).Entry( _
                "OrderStatus", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String).Data)(AddressOf _OrderStatus_Stub), _
                AddressOf _OrderStatus_ComputeIsReadOnly, _
                AddressOf _OrderStatus_Validate, _
                AddressOf _OrderStatus_GetImplementationValue, _
                AddressOf _OrderStatus_SetImplementationValue, _
                AddressOf _OrderStatus_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly LoadDate As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date).Entry( _
                "LoadDate", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date).Data)(AddressOf _LoadDate_Stub), _
                AddressOf _LoadDate_ComputeIsReadOnly, _
                AddressOf _LoadDate_Validate, _
                AddressOf _LoadDate_GetImplementationValue, _
                AddressOf _LoadDate_SetImplementationValue, _
                AddressOf _LoadDate_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly UnloadDate As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date).Entry( _
                "UnloadDate", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date).Data)(AddressOf _UnloadDate_Stub), _
                AddressOf _UnloadDate_ComputeIsReadOnly, _
                AddressOf _UnloadDate_Validate, _
                AddressOf _UnloadDate_GetImplementationValue, _
                AddressOf _UnloadDate_SetImplementationValue, _
                AddressOf _UnloadDate_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Quantity As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Integer).Entry( _
                "Quantity", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Integer).Data)(AddressOf _Quantity_Stub), _
                AddressOf _Quantity_ComputeIsReadOnly, _
                AddressOf _Quantity_Validate, _
                AddressOf _Quantity_GetImplementationValue, _
                AddressOf _Quantity_SetImplementationValue, _
                AddressOf _Quantity_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly TotalCharge As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Entry( _
                "TotalCharge", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data)(AddressOf _TotalCharge_Stub), _
                AddressOf _TotalCharge_ComputeIsReadOnly, _
                AddressOf _TotalCharge_Validate, _
                AddressOf _TotalCharge_GetImplementationValue, _
                AddressOf _TotalCharge_SetImplementationValue, _
                AddressOf _TotalCharge_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly CommissionPercent As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Entry( _
                "CommissionPercent", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data)(AddressOf _CommissionPercent_Stub), _
                AddressOf _CommissionPercent_ComputeIsReadOnly, _
                AddressOf _CommissionPercent_Validate, _
                AddressOf _CommissionPercent_GetImplementationValue, _
                AddressOf _CommissionPercent_SetImplementationValue, _
                AddressOf _CommissionPercent_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly CommissionAmount As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Entry( _
                "CommissionAmount", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data)(AddressOf _CommissionAmount_Stub), _
                AddressOf _CommissionAmount_ComputeIsReadOnly, _
                AddressOf _CommissionAmount_Validate, _
                AddressOf _CommissionAmount_GetImplementationValue, _
                AddressOf _CommissionAmount_SetImplementationValue, _
                AddressOf _CommissionAmount_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly TDSPercent As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Entry( _
                "TDSPercent", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data)(AddressOf _TDSPercent_Stub), _
                AddressOf _TDSPercent_ComputeIsReadOnly, _
                AddressOf _TDSPercent_Validate, _
                AddressOf _TDSPercent_GetImplementationValue, _
                AddressOf _TDSPercent_SetImplementationValue, _
                AddressOf _TDSPercent_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly TDS As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Entry( _
                "TDS", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data)(AddressOf _TDS_Stub), _
                AddressOf _TDS_ComputeIsReadOnly, _
                AddressOf _TDS_Validate, _
                AddressOf _TDS_GetImplementationValue, _
                AddressOf _TDS_SetImplementationValue, _
                AddressOf _TDS_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly NetAmount As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Entry( _
                "NetAmount", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data)(AddressOf _NetAmount_Stub), _
                AddressOf _NetAmount_ComputeIsReadOnly, _
                AddressOf _NetAmount_Validate, _
                AddressOf _NetAmount_GetImplementationValue, _
                AddressOf _NetAmount_SetImplementationValue, _
                AddressOf _NetAmount_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly PaidBy As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String).Entry( _
                "PaidBy", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String).Data)(AddressOf _PaidBy_Stub), _
                AddressOf _PaidBy_ComputeIsReadOnly, _
                AddressOf _PaidBy_Validate, _
                AddressOf _PaidBy_GetImplementationValue, _
                AddressOf _PaidBy_SetImplementationValue, _
                AddressOf _PaidBy_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly PaidAmount As New Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal?).Entry( _
                "PaidAmount", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal?).Data)(AddressOf _PaidAmount_Stub), _
                AddressOf _PaidAmount_Validate, _
                AddressOf _PaidAmount_ComputeValue)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Source As New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Source).Entry( _
                "Source", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Source).Data)(AddressOf _Source_Stub), _
                AddressOf _Source_ComputeIsReadOnly, _
                AddressOf _Source_Validate, _
                AddressOf _Source_GetImplementationValue, _
                AddressOf _Source_SetImplementationValue, _
                AddressOf _Source_Refresh, _
                AddressOf _Source_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Destination As New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Destination).Entry( _
                "Destination", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Destination).Data)(AddressOf _Destination_Stub), _
                AddressOf _Destination_ComputeIsReadOnly, _
                AddressOf _Destination_Validate, _
                AddressOf _Destination_GetImplementationValue, _
                AddressOf _Destination_SetImplementationValue, _
                AddressOf _Destination_Refresh, _
                AddressOf _Destination_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly TruckOwner As New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.TruckOwner).Entry( _
                "TruckOwner", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.TruckOwner).Data)(AddressOf _TruckOwner_Stub), _
                AddressOf _TruckOwner_ComputeIsReadOnly, _
                AddressOf _TruckOwner_Validate, _
                AddressOf _TruckOwner_GetImplementationValue, _
                AddressOf _TruckOwner_SetImplementationValue, _
                AddressOf _TruckOwner_Refresh, _
                AddressOf _TruckOwner_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Carrier As New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Carrier).Entry( _
                "Carrier", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Carrier).Data)(AddressOf _Carrier_Stub), _
                AddressOf _Carrier_ComputeIsReadOnly, _
                AddressOf _Carrier_Validate, _
                AddressOf _Carrier_GetImplementationValue, _
                AddressOf _Carrier_SetImplementationValue, _
                AddressOf _Carrier_Refresh, _
                AddressOf _Carrier_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Product As New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Product).Entry( _
                "Product", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Product).Data)(AddressOf _Product_Stub), _
                AddressOf _Product_ComputeIsReadOnly, _
                AddressOf _Product_Validate, _
                AddressOf _Product_GetImplementationValue, _
                AddressOf _Product_SetImplementationValue, _
                AddressOf _Product_Refresh, _
                AddressOf _Product_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly InvoiceHeader As New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.InvoiceHeader).Entry( _
                "InvoiceHeader", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.InvoiceHeader).Data)(AddressOf _InvoiceHeader_Stub), _
                AddressOf _InvoiceHeader_ComputeIsReadOnly, _
                AddressOf _InvoiceHeader_Validate, _
                AddressOf _InvoiceHeader_GetImplementationValue, _
                AddressOf _InvoiceHeader_SetImplementationValue, _
                AddressOf _InvoiceHeader_Refresh, _
                AddressOf _InvoiceHeader_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly PaymentDetails As New Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.PaymentDetail).Entry( _
                "PaymentDetails", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.PaymentDetail).Data)(AddressOf _PaymentDetails_Stub), _
                AddressOf _PaymentDetails_GetReferencedEntities, _
                AddressOf _PaymentDetails_GetEntityCollection)

#Region "Id Property"
            Private Shared Sub _Id_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Integer).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._Id, sf)
            End Sub

            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Id_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.Id_Validate(r)
            End Sub

            Private Shared Function _Id_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As Integer
                Return d.ImplementationEntity.Id
            End Function

            Private Shared Sub _Id_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.Id = v
            End Sub

            Private Shared Sub _Id_OnValueChanged(ByVal e As OrderHeader)
                e.Id_Changed()
            End Sub
#End Region

#Region "OrderNumber Property"
            Private Shared Sub _OrderNumber_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._OrderNumber, sf)
            End Sub

            Private Shared Function _OrderNumber_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _OrderNumber_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.OrderNumber_Validate(r)
            End Sub

            Private Shared Function _OrderNumber_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As String
                Return d.ImplementationEntity.OrderNumber
            End Function

            Private Shared Sub _OrderNumber_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As String)
                d.ImplementationEntity.OrderNumber = v
            End Sub

            Private Shared Sub _OrderNumber_OnValueChanged(ByVal e As OrderHeader)
                e.OrderNumber_Changed()
            End Sub
#End Region

#Region "OrderDate Property"
            Private Shared Sub _OrderDate_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._OrderDate, sf)
            End Sub

            Private Shared Function _OrderDate_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _OrderDate_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.OrderDate_Validate(r)
            End Sub

            Private Shared Function _OrderDate_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As Date
                Return d.ImplementationEntity.OrderDate
            End Function

            Private Shared Sub _OrderDate_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As Date)
                d.ImplementationEntity.OrderDate = Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of OrderHeader, OrderHeader.DetailsClass).ClearDateTimeKind(v)
            End Sub

            Private Shared Sub _OrderDate_OnValueChanged(ByVal e As OrderHeader)
                e.OrderDate_Changed()
            End Sub
#End Region

#Region "OrderStatus Property"
            Private Shared Sub _OrderStatus_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._OrderStatus, sf)
            End Sub

            Private Shared Function _OrderStatus_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _OrderStatus_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.OrderStatus_Validate(r)
            End Sub

            Private Shared Function _OrderStatus_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As String
                Return d.ImplementationEntity.OrderStatus
            End Function

            Private Shared Sub _OrderStatus_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As String)
                d.ImplementationEntity.OrderStatus = v
            End Sub

            Private Shared Sub _OrderStatus_OnValueChanged(ByVal e As OrderHeader)
                e.OrderStatus_Changed()
            End Sub
#End Region

#Region "LoadDate Property"
            Private Shared Sub _LoadDate_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._LoadDate, sf)
            End Sub

            Private Shared Function _LoadDate_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _LoadDate_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.LoadDate_Validate(r)
            End Sub

            Private Shared Function _LoadDate_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As Date
                Return d.ImplementationEntity.LoadDate
            End Function

            Private Shared Sub _LoadDate_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As Date)
                d.ImplementationEntity.LoadDate = Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of OrderHeader, OrderHeader.DetailsClass).ClearDateTimeKind(v)
            End Sub

            Private Shared Sub _LoadDate_OnValueChanged(ByVal e As OrderHeader)
                e.LoadDate_Changed()
            End Sub
#End Region

#Region "UnloadDate Property"
            Private Shared Sub _UnloadDate_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Date).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._UnloadDate, sf)
            End Sub

            Private Shared Function _UnloadDate_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _UnloadDate_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.UnloadDate_Validate(r)
            End Sub

            Private Shared Function _UnloadDate_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As Date
                Return d.ImplementationEntity.UnloadDate
            End Function

            Private Shared Sub _UnloadDate_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As Date)
                d.ImplementationEntity.UnloadDate = Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of OrderHeader, OrderHeader.DetailsClass).ClearDateTimeKind(v)
            End Sub

            Private Shared Sub _UnloadDate_OnValueChanged(ByVal e As OrderHeader)
                e.UnloadDate_Changed()
            End Sub
#End Region

#Region "Quantity Property"
            Private Shared Sub _Quantity_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Integer).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._Quantity, sf)
            End Sub

            Private Shared Function _Quantity_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Quantity_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.Quantity_Validate(r)
            End Sub

            Private Shared Function _Quantity_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As Integer
                Return d.ImplementationEntity.Quantity
            End Function

            Private Shared Sub _Quantity_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.Quantity = v
            End Sub

            Private Shared Sub _Quantity_OnValueChanged(ByVal e As OrderHeader)
                e.Quantity_Changed()
            End Sub
#End Region

#Region "TotalCharge Property"
            Private Shared Sub _TotalCharge_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._TotalCharge, sf)
            End Sub

            Private Shared Function _TotalCharge_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _TotalCharge_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.TotalCharge_Validate(r)
            End Sub

            Private Shared Function _TotalCharge_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As Decimal
                Return d.ImplementationEntity.TotalCharge
            End Function

            Private Shared Sub _TotalCharge_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As Decimal)
                d.ImplementationEntity.TotalCharge = v
            End Sub

            Private Shared Sub _TotalCharge_OnValueChanged(ByVal e As OrderHeader)
                e.TotalCharge_Changed()
            End Sub
#End Region

#Region "CommissionPercent Property"
            Private Shared Sub _CommissionPercent_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._CommissionPercent, sf)
            End Sub

            Private Shared Function _CommissionPercent_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _CommissionPercent_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.CommissionPercent_Validate(r)
            End Sub

            Private Shared Function _CommissionPercent_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As Decimal
                Return d.ImplementationEntity.CommissionPercent
            End Function

            Private Shared Sub _CommissionPercent_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As Decimal)
                d.ImplementationEntity.CommissionPercent = v
            End Sub

            Private Shared Sub _CommissionPercent_OnValueChanged(ByVal e As OrderHeader)
                e.CommissionPercent_Changed()
            End Sub
#End Region

#Region "CommissionAmount Property"
            Private Shared Sub _CommissionAmount_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._CommissionAmount, sf)
            End Sub

            Private Shared Function _CommissionAmount_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _CommissionAmount_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.CommissionAmount_Validate(r)
            End Sub

            Private Shared Function _CommissionAmount_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As Decimal
                Return d.ImplementationEntity.CommissionAmount
            End Function

            Private Shared Sub _CommissionAmount_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As Decimal)
                d.ImplementationEntity.CommissionAmount = v
            End Sub

            Private Shared Sub _CommissionAmount_OnValueChanged(ByVal e As OrderHeader)
                e.CommissionAmount_Changed()
            End Sub
#End Region

#Region "TDSPercent Property"
            Private Shared Sub _TDSPercent_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._TDSPercent, sf)
            End Sub

            Private Shared Function _TDSPercent_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _TDSPercent_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.TDSPercent_Validate(r)
            End Sub

            Private Shared Function _TDSPercent_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As Decimal
                Return d.ImplementationEntity.TDSPercent
            End Function

            Private Shared Sub _TDSPercent_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As Decimal)
                d.ImplementationEntity.TDSPercent = v
            End Sub

            Private Shared Sub _TDSPercent_OnValueChanged(ByVal e As OrderHeader)
                e.TDSPercent_Changed()
            End Sub
#End Region

#Region "TDS Property"
            Private Shared Sub _TDS_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._TDS, sf)
            End Sub

            Private Shared Function _TDS_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _TDS_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.TDS_Validate(r)
            End Sub

            Private Shared Function _TDS_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As Decimal
                Return d.ImplementationEntity.TDS
            End Function

            Private Shared Sub _TDS_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As Decimal)
                d.ImplementationEntity.TDS = v
            End Sub

            Private Shared Sub _TDS_OnValueChanged(ByVal e As OrderHeader)
                e.TDS_Changed()
            End Sub
#End Region

#Region "NetAmount Property"
            Private Shared Sub _NetAmount_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._NetAmount, sf)
            End Sub

            Private Shared Function _NetAmount_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _NetAmount_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.NetAmount_Validate(r)
            End Sub

            Private Shared Function _NetAmount_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As Decimal
                Return d.ImplementationEntity.NetAmount
            End Function

            Private Shared Sub _NetAmount_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As Decimal)
                d.ImplementationEntity.NetAmount = v
            End Sub

            Private Shared Sub _NetAmount_OnValueChanged(ByVal e As OrderHeader)
                e.NetAmount_Changed()
            End Sub
#End Region

#Region "PaidBy Property"
            Private Shared Sub _PaidBy_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of OrderHeader, OrderHeader.DetailsClass, String).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._PaidBy, sf)
            End Sub

            Private Shared Function _PaidBy_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _PaidBy_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.PaidBy_Validate(r)
            End Sub

            Private Shared Function _PaidBy_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As String
                Return d.ImplementationEntity.PaidBy
            End Function

            Private Shared Sub _PaidBy_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As String)
                d.ImplementationEntity.PaidBy = v
            End Sub

            Private Shared Sub _PaidBy_OnValueChanged(ByVal e As OrderHeader)
                e.PaidBy_Changed()
            End Sub
#End Region

#Region "PaidAmount Property"
            Private Shared Sub _PaidAmount_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of OrderHeader, OrderHeader.DetailsClass, Decimal?).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._PaidAmount, sf)
            End Sub

            Private Shared Sub _PaidAmount_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.PaidAmount_Validate(r)
            End Sub

            Private Shared Function _PaidAmount_ComputeValue(ByVal e As OrderHeader) As Decimal?
                Dim result As Decimal? = Nothing
                e.PaidAmount_Compute(result)
                Return result
            End Function
#End Region

#Region "Source Property"
            Private Shared Sub _Source_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Source).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._Source, sf)
            End Sub

            Private Shared Function _Source_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Source_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.Source_Validate(r)
            End Sub

            Private Shared Function _Source_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As LightSwitchApplication.Source
                Return d.GetImplementationValue(Of LightSwitchApplication.Source, LightSwitchApplication.Source.DetailsClass)(OrderHeader.DetailsClass.PropertySetProperties.Source, d._Source, Function(i As OrderHeader.DetailsClass.IImplementation) i.Source)
            End Function

            Private Shared Sub _Source_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As LightSwitchApplication.Source)
                d.SetImplementationValue(Of LightSwitchApplication.Source, LightSwitchApplication.Source.DetailsClass)(OrderHeader.DetailsClass.PropertySetProperties.Source, d._Source, Sub(i As OrderHeader.DetailsClass.IImplementation, ev As Microsoft.LightSwitch.Internal.IEntityImplementation) i.Source = ev, v)
            End Sub

            Private Shared Sub _Source_Refresh(ByVal d As OrderHeader.DetailsClass)
                d.RefreshNavigationProperty(Of LightSwitchApplication.Source)(OrderHeader.DetailsClass.PropertySetProperties.Source, d._Source, Function(i As OrderHeader.DetailsClass.IImplementation) i.Source)
            End Sub

            Private Shared Sub _Source_OnValueChanged(ByVal e As OrderHeader)
                e.Source_Changed()
            End Sub
#End Region

#Region "Destination Property"
            Private Shared Sub _Destination_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Destination).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._Destination, sf)
            End Sub

            Private Shared Function _Destination_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Destination_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.Destination_Validate(r)
            End Sub

            Private Shared Function _Destination_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As LightSwitchApplication.Destination
                Return d.GetImplementationValue(Of LightSwitchApplication.Destination, LightSwitchApplication.Destination.DetailsClass)(OrderHeader.DetailsClass.PropertySetProperties.Destination, d._Destination, Function(i As OrderHeader.DetailsClass.IImplementation) i.Destination)
            End Function

            Private Shared Sub _Destination_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As LightSwitchApplication.Destination)
                d.SetImplementationValue(Of LightSwitchApplication.Destination, LightSwitchApplication.Destination.DetailsClass)(OrderHeader.DetailsClass.PropertySetProperties.Destination, d._Destination, Sub(i As OrderHeader.DetailsClass.IImplementation, ev As Microsoft.LightSwitch.Internal.IEntityImplementation) i.Destination = ev, v)
            End Sub

            Private Shared Sub _Destination_Refresh(ByVal d As OrderHeader.DetailsClass)
                d.RefreshNavigationProperty(Of LightSwitchApplication.Destination)(OrderHeader.DetailsClass.PropertySetProperties.Destination, d._Destination, Function(i As OrderHeader.DetailsClass.IImplementation) i.Destination)
            End Sub

            Private Shared Sub _Destination_OnValueChanged(ByVal e As OrderHeader)
                e.Destination_Changed()
            End Sub
#End Region

#Region "TruckOwner Property"
            Private Shared Sub _TruckOwner_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.TruckOwner).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._TruckOwner, sf)
            End Sub

            Private Shared Function _TruckOwner_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _TruckOwner_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.TruckOwner_Validate(r)
            End Sub

            Private Shared Function _TruckOwner_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As LightSwitchApplication.TruckOwner
                Return d.GetImplementationValue(Of LightSwitchApplication.TruckOwner, LightSwitchApplication.TruckOwner.DetailsClass)(OrderHeader.DetailsClass.PropertySetProperties.TruckOwner, d._TruckOwner, Function(i As OrderHeader.DetailsClass.IImplementation) i.TruckOwner)
            End Function

            Private Shared Sub _TruckOwner_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As LightSwitchApplication.TruckOwner)
                d.SetImplementationValue(Of LightSwitchApplication.TruckOwner, LightSwitchApplication.TruckOwner.DetailsClass)(OrderHeader.DetailsClass.PropertySetProperties.TruckOwner, d._TruckOwner, Sub(i As OrderHeader.DetailsClass.IImplementation, ev As Microsoft.LightSwitch.Internal.IEntityImplementation) i.TruckOwner = ev, v)
            End Sub

            Private Shared Sub _TruckOwner_Refresh(ByVal d As OrderHeader.DetailsClass)
                d.RefreshNavigationProperty(Of LightSwitchApplication.TruckOwner)(OrderHeader.DetailsClass.PropertySetProperties.TruckOwner, d._TruckOwner, Function(i As OrderHeader.DetailsClass.IImplementation) i.TruckOwner)
            End Sub

            Private Shared Sub _TruckOwner_OnValueChanged(ByVal e As OrderHeader)
                e.TruckOwner_Changed()
            End Sub
#End Region

#Region "Carrier Property"
            Private Shared Sub _Carrier_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Carrier).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._Carrier, sf)
            End Sub

            Private Shared Function _Carrier_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Carrier_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.Carrier_Validate(r)
            End Sub

            Private Shared Function _Carrier_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As LightSwitchApplication.Carrier
                Return d.GetImplementationValue(Of LightSwitchApplication.Carrier, LightSwitchApplication.Carrier.DetailsClass)(OrderHeader.DetailsClass.PropertySetProperties.Carrier, d._Carrier, Function(i As OrderHeader.DetailsClass.IImplementation) i.Carrier)
            End Function

            Private Shared Sub _Carrier_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As LightSwitchApplication.Carrier)
                d.SetImplementationValue(Of LightSwitchApplication.Carrier, LightSwitchApplication.Carrier.DetailsClass)(OrderHeader.DetailsClass.PropertySetProperties.Carrier, d._Carrier, Sub(i As OrderHeader.DetailsClass.IImplementation, ev As Microsoft.LightSwitch.Internal.IEntityImplementation) i.Carrier = ev, v)
            End Sub

            Private Shared Sub _Carrier_Refresh(ByVal d As OrderHeader.DetailsClass)
                d.RefreshNavigationProperty(Of LightSwitchApplication.Carrier)(OrderHeader.DetailsClass.PropertySetProperties.Carrier, d._Carrier, Function(i As OrderHeader.DetailsClass.IImplementation) i.Carrier)
            End Sub

            Private Shared Sub _Carrier_OnValueChanged(ByVal e As OrderHeader)
                e.Carrier_Changed()
            End Sub
#End Region

#Region "Product Property"
            Private Shared Sub _Product_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.Product).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._Product, sf)
            End Sub

            Private Shared Function _Product_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Product_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.Product_Validate(r)
            End Sub

            Private Shared Function _Product_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As LightSwitchApplication.Product
                Return d.GetImplementationValue(Of LightSwitchApplication.Product, LightSwitchApplication.Product.DetailsClass)(OrderHeader.DetailsClass.PropertySetProperties.Product, d._Product, Function(i As OrderHeader.DetailsClass.IImplementation) i.Product)
            End Function

            Private Shared Sub _Product_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As LightSwitchApplication.Product)
                d.SetImplementationValue(Of LightSwitchApplication.Product, LightSwitchApplication.Product.DetailsClass)(OrderHeader.DetailsClass.PropertySetProperties.Product, d._Product, Sub(i As OrderHeader.DetailsClass.IImplementation, ev As Microsoft.LightSwitch.Internal.IEntityImplementation) i.Product = ev, v)
            End Sub

            Private Shared Sub _Product_Refresh(ByVal d As OrderHeader.DetailsClass)
                d.RefreshNavigationProperty(Of LightSwitchApplication.Product)(OrderHeader.DetailsClass.PropertySetProperties.Product, d._Product, Function(i As OrderHeader.DetailsClass.IImplementation) i.Product)
            End Sub

            Private Shared Sub _Product_OnValueChanged(ByVal e As OrderHeader)
                e.Product_Changed()
            End Sub
#End Region

#Region "InvoiceHeader Property"
            Private Shared Sub _InvoiceHeader_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.InvoiceHeader).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._InvoiceHeader, sf)
            End Sub

            Private Shared Function _InvoiceHeader_ComputeIsReadOnly(ByVal e As OrderHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _InvoiceHeader_Validate(ByVal e As OrderHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.InvoiceHeader_Validate(r)
            End Sub

            Private Shared Function _InvoiceHeader_GetImplementationValue(ByVal d As OrderHeader.DetailsClass) As LightSwitchApplication.InvoiceHeader
                Return d.GetImplementationValue(Of LightSwitchApplication.InvoiceHeader, LightSwitchApplication.InvoiceHeader.DetailsClass)(OrderHeader.DetailsClass.PropertySetProperties.InvoiceHeader, d._InvoiceHeader, Function(i As OrderHeader.DetailsClass.IImplementation) i.InvoiceHeader)
            End Function

            Private Shared Sub _InvoiceHeader_SetImplementationValue(ByVal d As OrderHeader.DetailsClass, ByVal v As LightSwitchApplication.InvoiceHeader)
                d.SetImplementationValue(Of LightSwitchApplication.InvoiceHeader, LightSwitchApplication.InvoiceHeader.DetailsClass)(OrderHeader.DetailsClass.PropertySetProperties.InvoiceHeader, d._InvoiceHeader, Sub(i As OrderHeader.DetailsClass.IImplementation, ev As Microsoft.LightSwitch.Internal.IEntityImplementation) i.InvoiceHeader = ev, v)
            End Sub

            Private Shared Sub _InvoiceHeader_Refresh(ByVal d As OrderHeader.DetailsClass)
                d.RefreshNavigationProperty(Of LightSwitchApplication.InvoiceHeader)(OrderHeader.DetailsClass.PropertySetProperties.InvoiceHeader, d._InvoiceHeader, Function(i As OrderHeader.DetailsClass.IImplementation) i.InvoiceHeader)
            End Sub

            Private Shared Sub _InvoiceHeader_OnValueChanged(ByVal e As OrderHeader)
                e.InvoiceHeader_Changed()
            End Sub
#End Region

#Region "PaymentDetails Property"
            Private Shared Sub _PaymentDetails_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of OrderHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of OrderHeader, OrderHeader.DetailsClass, LightSwitchApplication.PaymentDetail).Data), ByVal d As OrderHeader.DetailsClass, ByVal sf As Object)
                c(d, d._PaymentDetails, sf)
            End Sub

            Private Shared Function _PaymentDetails_GetReferencedEntities(ByVal d As OrderHeader.DetailsClass) As Global.System.Collections.Generic.IEnumerable(Of LightSwitchApplication.PaymentDetail)
                Return d.GetReferencedEntities(Of LightSwitchApplication.PaymentDetail, LightSwitchApplication.PaymentDetail.DetailsClass)(OrderHeader.DetailsClass.PropertySetProperties.PaymentDetails, d._PaymentDetails)
            End Function

            Private Shared Function _PaymentDetails_GetEntityCollection(ByVal d As OrderHeader.DetailsClass) As Global.System.Collections.IEnumerable
                Return d.ImplementationEntity.PaymentDetails
            End Function
#End Region
        End Class

        ' Shape of the stored entity behind this class. Computed properties are not stored, so
        ' they do not appear here; references are seen as IEntityImplementation.
        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation
            Property Id() As Integer
            Property OrderNumber() As String
            Property OrderDate() As Date
            Property OrderStatus() As String
            Property LoadDate() As Date
            Property UnloadDate() As Date
            Property Quantity() As Integer
            Property TotalCharge() As Decimal
            Property CommissionPercent() As Decimal
            Property CommissionAmount() As Decimal
            Property TDSPercent() As Decimal
            Property TDS() As Decimal
            Property NetAmount() As Decimal
            Property PaidBy() As String
            Property Source() As Microsoft.LightSwitch.Internal.IEntityImplementation
            Property Destination() As Microsoft.LightSwitch.Internal.IEntityImplementation
            Property TruckOwner() As Microsoft.LightSwitch.Internal.IEntityImplementation
            Property Carrier() As Microsoft.LightSwitch.Internal.IEntityImplementation
            Property Product() As Microsoft.LightSwitch.Internal.IEntityImplementation
            Property InvoiceHeader() As Microsoft.LightSwitch.Internal.IEntityImplementation
            ReadOnly Property PaymentDetails() As Global.System.Collections.IEnumerable
        End Interface
    End Class
End Class
