Partial Public Class Dataset1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PayrollArchiveRow
        Inherits Global.System.Data.DataRow
        
        Public Function IsHrsSickNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.HrsSickColumn)
        End Function
        
        Public Sub SetHrsSickNull()
            Me(Me.tablePayrollArchive.HrsSickColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPaySalaryNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.PaySalaryColumn)
        End Function
        
        Public Sub SetPaySalaryNull()
            Me(Me.tablePayrollArchive.PaySalaryColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPayRegularNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.PayRegularColumn)
        End Function
        
        Public Sub SetPayRegularNull()
            Me(Me.tablePayrollArchive.PayRegularColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPayOTNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.PayOTColumn)
        End Function
        
        Public Sub SetPayOTNull()
            Me(Me.tablePayrollArchive.PayOTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPayVacationNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.PayVacationColumn)
        End Function
        
        Public Sub SetPayVacationNull()
            Me(Me.tablePayrollArchive.PayVacationColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPaySickNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.PaySickColumn)
        End Function
        
        Public Sub SetPaySickNull()
            Me(Me.tablePayrollArchive.PaySickColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSSTaxNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.SSTaxColumn)
        End Function
        
        Public Sub SetSSTaxNull()
            Me(Me.tablePayrollArchive.SSTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsMedicareTaxNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.MedicareTaxColumn)
        End Function
        
        Public Sub SetMedicareTaxNull()
            Me(Me.tablePayrollArchive.MedicareTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIncomeTaxNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.IncomeTaxColumn)
        End Function
        
        Public Sub SetIncomeTaxNull()
            Me(Me.tablePayrollArchive.IncomeTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsStateIncomeTaxNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.StateIncomeTaxColumn)
        End Function
        
        Public Sub SetStateIncomeTaxNull()
            Me(Me.tablePayrollArchive.StateIncomeTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFederalUnEmpTaxNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.FederalUnEmpTaxColumn)
        End Function
        
        Public Sub SetFederalUnEmpTaxNull()
            Me(Me.tablePayrollArchive.FederalUnEmpTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsStateUnEmpTaxNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.StateUnEmpTaxColumn)
        End Function
        
        Public Sub SetStateUnEmpTaxNull()
            Me(Me.tablePayrollArchive.StateUnEmpTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsStateUnEmpTaxRateNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.StateUnEmpTaxRateColumn)
        End Function
        
        Public Sub SetStateUnEmpTaxRateNull()
            Me(Me.tablePayrollArchive.StateUnEmpTaxRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsStateUnEmpWageLimitNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.StateUnEmpWageLimitColumn)
        End Function
        
        Public Sub SetStateUnEmpWageLimitNull()
            Me(Me.tablePayrollArchive.StateUnEmpWageLimitColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrossIncomeNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.GrossIncomeColumn)
        End Function
        
        Public Sub SetGrossIncomeNull()
            Me(Me.tablePayrollArchive.GrossIncomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrossTaxableIncomeNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.GrossTaxableIncomeColumn)
        End Function
        
        Public Sub SetGrossTaxableIncomeNull()
            Me(Me.tablePayrollArchive.GrossTaxableIncomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrossFICATaxableIncomeNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.GrossFICATaxableIncomeColumn)
        End Function
        
        Public Sub SetGrossFICATaxableIncomeNull()
            Me(Me.tablePayrollArchive.GrossFICATaxableIncomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrossSSTaxableIncomeNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.GrossSSTaxableIncomeColumn)
        End Function
        
        Public Sub SetGrossSSTaxableIncomeNull()
            Me(Me.tablePayrollArchive.GrossSSTaxableIncomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNetIncomeNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.NetIncomeColumn)
        End Function
        
        Public Sub SetNetIncomeNull()
            Me(Me.tablePayrollArchive.NetIncomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsMaritalStatusNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.MaritalStatusColumn)
        End Function
        
        Public Sub SetMaritalStatusNull()
            Me(Me.tablePayrollArchive.MaritalStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNumOfAllowancesNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.NumOfAllowancesColumn)
        End Function
        
        Public Sub SetNumOfAllowancesNull()
            Me(Me.tablePayrollArchive.NumOfAllowancesColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsEmploymentStateNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.EmploymentStateColumn)
        End Function
        
        Public Sub SetEmploymentStateNull()
            Me(Me.tablePayrollArchive.EmploymentStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsEmploymentCountyNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.EmploymentCountyColumn)
        End Function
        
        Public Sub SetEmploymentCountyNull()
            Me(Me.tablePayrollArchive.EmploymentCountyColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsMaritalStatusStateNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.MaritalStatusStateColumn)
        End Function
        
        Public Sub SetMaritalStatusStateNull()
            Me(Me.tablePayrollArchive.MaritalStatusStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsResidentStatusStateNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.ResidentStatusStateColumn)
        End Function
        
        Public Sub SetResidentStatusStateNull()
            Me(Me.tablePayrollArchive.ResidentStatusStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNumOfAllowancesStateNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.NumOfAllowancesStateColumn)
        End Function
        
        Public Sub SetNumOfAllowancesStateNull()
            Me(Me.tablePayrollArchive.NumOfAllowancesStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNumOfAllowancesState1Null() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.NumOfAllowancesState1Column)
        End Function
        
        Public Sub SetNumOfAllowancesState1Null()
            Me(Me.tablePayrollArchive.NumOfAllowancesState1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCollectFedIncomeTaxNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.CollectFedIncomeTaxColumn)
        End Function
        
        Public Sub SetCollectFedIncomeTaxNull()
            Me(Me.tablePayrollArchive.CollectFedIncomeTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCollectFedUnempTaxNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.CollectFedUnempTaxColumn)
        End Function
        
        Public Sub SetCollectFedUnempTaxNull()
            Me(Me.tablePayrollArchive.CollectFedUnempTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCollectStateIncomeTaxNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.CollectStateIncomeTaxColumn)
        End Function
        
        Public Sub SetCollectStateIncomeTaxNull()
            Me(Me.tablePayrollArchive.CollectStateIncomeTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCollectStateUnempTaxNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.CollectStateUnempTaxColumn)
        End Function
        
        Public Sub SetCollectStateUnempTaxNull()
            Me(Me.tablePayrollArchive.CollectStateUnempTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCollectSocialSecurityTaxNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.CollectSocialSecurityTaxColumn)
        End Function
        
        Public Sub SetCollectSocialSecurityTaxNull()
            Me(Me.tablePayrollArchive.CollectSocialSecurityTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCollectMedicareTaxNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.CollectMedicareTaxColumn)
        End Function
        
        Public Sub SetCollectMedicareTaxNull()
            Me(Me.tablePayrollArchive.CollectMedicareTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsStateTaxPctFedTaxNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.StateTaxPctFedTaxColumn)
        End Function
        
        Public Sub SetStateTaxPctFedTaxNull()
            Me(Me.tablePayrollArchive.StateTaxPctFedTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFedIncomeTaxAdditionalNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.FedIncomeTaxAdditionalColumn)
        End Function
        
        Public Sub SetFedIncomeTaxAdditionalNull()
            Me(Me.tablePayrollArchive.FedIncomeTaxAdditionalColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsStateIncomeTaxAdditionalNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.StateIncomeTaxAdditionalColumn)
        End Function
        
        Public Sub SetStateIncomeTaxAdditionalNull()
            Me(Me.tablePayrollArchive.StateIncomeTaxAdditionalColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD1DescNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD1DescColumn)
        End Function
        
        Public Sub SetUD1DescNull()
            Me(Me.tablePayrollArchive.UD1DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD1ValNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD1ValColumn)
        End Function
        
        Public Sub SetUD1ValNull()
            Me(Me.tablePayrollArchive.UD1ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD2DescNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD2DescColumn)
        End Function
        
        Public Sub SetUD2DescNull()
            Me(Me.tablePayrollArchive.UD2DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD2ValNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD2ValColumn)
        End Function
        
        Public Sub SetUD2ValNull()
            Me(Me.tablePayrollArchive.UD2ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD3DescNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD3DescColumn)
        End Function
        
        Public Sub SetUD3DescNull()
            Me(Me.tablePayrollArchive.UD3DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD3ValNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD3ValColumn)
        End Function
        
        Public Sub SetUD3ValNull()
            Me(Me.tablePayrollArchive.UD3ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD4DescNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD4DescColumn)
        End Function
        
        Public Sub SetUD4DescNull()
            Me(Me.tablePayrollArchive.UD4DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD4ValNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD4ValColumn)
        End Function
        
        Public Sub SetUD4ValNull()
            Me(Me.tablePayrollArchive.UD4ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD5DescNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD5DescColumn)
        End Function
        
        Public Sub SetUD5DescNull()
            Me(Me.tablePayrollArchive.UD5DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD5ValNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD5ValColumn)
        End Function
        
        Public Sub SetUD5ValNull()
            Me(Me.tablePayrollArchive.UD5ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUDPay1DescNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UDPay1DescColumn)
        End Function
        
        Public Sub SetUDPay1DescNull()
            Me(Me.tablePayrollArchive.UDPay1DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUDPay1ValNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UDPay1ValColumn)
        End Function
        
        Public Sub SetUDPay1ValNull()
            Me(Me.tablePayrollArchive.UDPay1ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUDPay2DescNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UDPay2DescColumn)
        End Function
        
        Public Sub SetUDPay2DescNull()
            Me(Me.tablePayrollArchive.UDPay2DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUDPay2ValNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UDPay2ValColumn)
        End Function
        
        Public Sub SetUDPay2ValNull()
            Me(Me.tablePayrollArchive.UDPay2ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUDPay3DescNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UDPay3DescColumn)
        End Function
        
        Public Sub SetUDPay3DescNull()
            Me(Me.tablePayrollArchive.UDPay3DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUDPay3ValNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UDPay3ValColumn)
        End Function
        
        Public Sub SetUDPay3ValNull()
            Me(Me.tablePayrollArchive.UDPay3ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUDPay4DescNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UDPay4DescColumn)
        End Function
        
        Public Sub SetUDPay4DescNull()
            Me(Me.tablePayrollArchive.UDPay4DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUDPay4ValNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UDPay4ValColumn)
        End Function
        
        Public Sub SetUDPay4ValNull()
            Me(Me.tablePayrollArchive.UDPay4ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUDPay5DescNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UDPay5DescColumn)
        End Function
        
        Public Sub SetUDPay5DescNull()
            Me(Me.tablePayrollArchive.UDPay5DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUDPay5ValNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UDPay5ValColumn)
        End Function
        
        Public Sub SetUDPay5ValNull()
            Me(Me.tablePayrollArchive.UDPay5ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUDTaxableBitsNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UDTaxableBitsColumn)
        End Function
        
        Public Sub SetUDTaxableBitsNull()
            Me(Me.tablePayrollArchive.UDTaxableBitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUDFICATaxableBitsNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UDFICATaxableBitsColumn)
        End Function
        
        Public Sub SetUDFICATaxableBitsNull()
            Me(Me.tablePayrollArchive.UDFICATaxableBitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUDPctOfIncomeBitsNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UDPctOfIncomeBitsColumn)
        End Function
        
        Public Sub SetUDPctOfIncomeBitsNull()
            Me(Me.tablePayrollArchive.UDPctOfIncomeBitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPayPeriodDescNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.PayPeriodDescColumn)
        End Function
        
        Public Sub SetPayPeriodDescNull()
            Me(Me.tablePayrollArchive.PayPeriodDescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD1InputNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD1InputColumn)
        End Function
        
        Public Sub SetUD1InputNull()
            Me(Me.tablePayrollArchive.UD1InputColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD2InputNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD2InputColumn)
        End Function
        
        Public Sub SetUD2InputNull()
            Me(Me.tablePayrollArchive.UD2InputColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD3InputNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD3InputColumn)
        End Function
        
        Public Sub SetUD3InputNull()
            Me(Me.tablePayrollArchive.UD3InputColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD4InputNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD4InputColumn)
        End Function
        
        Public Sub SetUD4InputNull()
            Me(Me.tablePayrollArchive.UD4InputColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD5InputNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.UD5InputColumn)
        End Function
        
        Public Sub SetUD5InputNull()
            Me(Me.tablePayrollArchive.UD5InputColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTerminatedNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.TerminatedColumn)
        End Function
        
        Public Sub SetTerminatedNull()
            Me(Me.tablePayrollArchive.TerminatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalaryNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.SalaryColumn)
        End Function
        
        Public Sub SetSalaryNull()
            Me(Me.tablePayrollArchive.SalaryColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDateLastEditNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.DateLastEditColumn)
        End Function
        
        Public Sub SetDateLastEditNull()
            Me(Me.tablePayrollArchive.DateLastEditColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class PayrollArchiveRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PayrollArchiveRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As PayrollArchiveRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As PayrollArchiveRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Public Class EmployeeRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs
        
        Public Sub New(ByVal row As EmployeeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class
    
    Public Class CompanyRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs
        
        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class
    
    Public Class qryUDDeductTransformRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs
        
        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class
    
    Public Class qryUDPayTransformRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs
        
        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class
    
    Public Delegate Sub PayrollArchiveRowChangeEventHandler(ByVal sender As Object, ByVal e As PayrollArchiveRowChangeEvent)
    
    Public Delegate Sub qryUDPayTransformRowChangeEventHandler(ByVal sender As Object, ByVal e As qryUDPayTransformRowChangeEvent)
    
    Public Delegate Sub qryUDDeductTransformRowChangeEventHandler(ByVal sender As Object, ByVal e As qryUDDeductTransformRowChangeEvent)
    
    Public Delegate Sub EmployeeRowChangeEventHandler(ByVal sender As Object, ByVal e As EmployeeRowChangeEvent)
    
    Public Delegate Sub CompanyRowChangeEventHandler(ByVal sender As Object, ByVal e As CompanyRowChangeEvent)
End Class
