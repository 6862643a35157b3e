Partial Public Class Dataset1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PayrollArchiveDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnDateEndPeriod As Global.System.Data.DataColumn
        Private columnDateStartPeriod As Global.System.Data.DataColumn
        Private columnDateSubmitted As Global.System.Data.DataColumn
        Private columnLName As Global.System.Data.DataColumn
        Private columnFName As Global.System.Data.DataColumn
        Private columnMInit As Global.System.Data.DataColumn
        Private columnSSN As Global.System.Data.DataColumn
        Private columnOT As Global.System.Data.DataColumn
        Private columnAddress As Global.System.Data.DataColumn
        Private columnCity As Global.System.Data.DataColumn
        Private columnZipCode As Global.System.Data.DataColumn
        Private columnState As Global.System.Data.DataColumn
        Private columnPhone As Global.System.Data.DataColumn
        Private columnPayRate_HR As Global.System.Data.DataColumn
        Private columnOTMultiplier As Global.System.Data.DataColumn
        Private columnSalaryAnnual As Global.System.Data.DataColumn
        Private columnDateOfBirth As Global.System.Data.DataColumn
        Private columnHireDate As Global.System.Data.DataColumn
        Private columnTerminationDate As Global.System.Data.DataColumn
        Private columnHrsRegular As Global.System.Data.DataColumn
        Private columnHrsOT As Global.System.Data.DataColumn
        Private columnHrsVacation As Global.System.Data.DataColumn
        Private columnHrsSick As Global.System.Data.DataColumn
        Private columnPaySalary As Global.System.Data.DataColumn
        Private columnPayRegular As Global.System.Data.DataColumn
        Private columnPayOT As Global.System.Data.DataColumn
        Private columnPayVacation As Global.System.Data.DataColumn
        Private columnPaySick As Global.System.Data.DataColumn
        Private columnSSTax As Global.System.Data.DataColumn
        Private columnMedicareTax As Global.System.Data.DataColumn
        Private columnIncomeTax As Global.System.Data.DataColumn
        Private columnStateIncomeTax As Global.System.Data.DataColumn
        Private columnFederalUnEmpTax As Global.System.Data.DataColumn
        Private columnStateUnEmpTax As Global.System.Data.DataColumn
        Private columnStateUnEmpTaxRate As Global.System.Data.DataColumn
        Private columnStateUnEmpWageLimit As Global.System.Data.DataColumn
        Private columnGrossIncome As Global.System.Data.DataColumn
        Private columnGrossTaxableIncome As Global.System.Data.DataColumn
        Private columnGrossFICATaxableIncome As Global.System.Data.DataColumn
        Private columnGrossSSTaxableIncome As Global.System.Data.DataColumn
        Private columnNetIncome As Global.System.Data.DataColumn
        Private columnMaritalStatus As Global.System.Data.DataColumn
        Private columnNumOfAllowances As Global.System.Data.DataColumn
        Private columnEmploymentState As Global.System.Data.DataColumn
        Private columnEmploymentCounty As Global.System.Data.DataColumn
        Private columnMaritalStatusState As Global.System.Data.DataColumn
        Private columnResidentStatusState As Global.System.Data.DataColumn
        Private columnNumOfAllowancesState As Global.System.Data.DataColumn
        Private columnNumOfAllowancesState1 As Global.System.Data.DataColumn
        Private columnCollectFedIncomeTax As Global.System.Data.DataColumn
        Private columnCollectFedUnempTax As Global.System.Data.DataColumn
        Private columnCollectStateIncomeTax As Global.System.Data.DataColumn
        Private columnCollectStateUnempTax As Global.System.Data.DataColumn
        Private columnCollectSocialSecurityTax As Global.System.Data.DataColumn
        Private columnCollectMedicareTax As Global.System.Data.DataColumn
        Private columnStateTaxPctFedTax As Global.System.Data.DataColumn
        Private columnFedIncomeTaxAdditional As Global.System.Data.DataColumn
        Private columnStateIncomeTaxAdditional As Global.System.Data.DataColumn
        Private columnUD1Desc As Global.System.Data.DataColumn
        Private columnUD1Val As Global.System.Data.DataColumn
        Private columnUD2Desc As Global.System.Data.DataColumn
        Private columnUD2Val As Global.System.Data.DataColumn
        Private columnUD3Desc As Global.System.Data.DataColumn
        Private columnUD3Val As Global.System.Data.DataColumn
        Private columnUD4Desc As Global.System.Data.DataColumn
        Private columnUD4Val As Global.System.Data.DataColumn
        Private columnUD5Desc As Global.System.Data.DataColumn
        Private columnUD5Val As Global.System.Data.DataColumn
        Private columnUDPay1Desc As Global.System.Data.DataColumn
        Private columnUDPay1Val As Global.System.Data.DataColumn
        Private columnUDPay2Desc As Global.System.Data.DataColumn
        Private columnUDPay2Val As Global.System.Data.DataColumn
        Private columnUDPay3Desc As Global.System.Data.DataColumn
        Private columnUDPay3Val As Global.System.Data.DataColumn
        Private columnUDPay4Desc As Global.System.Data.DataColumn
        Private columnUDPay4Val As Global.System.Data.DataColumn
        Private columnUDPay5Desc As Global.System.Data.DataColumn
        Private columnUDPay5Val As Global.System.Data.DataColumn
        Private columnUDTaxableBits As Global.System.Data.DataColumn
        Private columnUDFICATaxableBits As Global.System.Data.DataColumn
        Private columnUDPctOfIncomeBits As Global.System.Data.DataColumn
        Private columnPayPeriodDesc As Global.System.Data.DataColumn
        Private columnUD1Input As Global.System.Data.DataColumn
        Private columnUD2Input As Global.System.Data.DataColumn
        Private columnUD3Input As Global.System.Data.DataColumn
        Private columnUD4Input As Global.System.Data.DataColumn
        Private columnUD5Input As Global.System.Data.DataColumn
        Private columnTerminated As Global.System.Data.DataColumn
        Private columnSalary As Global.System.Data.DataColumn
        Private columnDateLastEdit As Global.System.Data.DataColumn
        
        Public Event PayrollArchiveRowChanging As PayrollArchiveRowChangeEventHandler
        
        Public Event PayrollArchiveRowChanged As PayrollArchiveRowChangeEventHandler
        
        Public Event PayrollArchiveRowDeleting As PayrollArchiveRowChangeEventHandler
        
        Public Event PayrollArchiveRowDeleted As PayrollArchiveRowChangeEventHandler
        
        Friend Sub New()
            MyBase.New
            Me.TableName = "PayrollArchive"
            Me.InitClass
        End Sub
        
        Friend ReadOnly Property DateEndPeriodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateEndPeriod
            End Get
        End Property
        
        Friend ReadOnly Property DateStartPeriodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateStartPeriod
            End Get
        End Property
        
        Friend ReadOnly Property DateSubmittedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateSubmitted
            End Get
        End Property
        
        Friend ReadOnly Property LNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLName
            End Get
        End Property
        
        Friend ReadOnly Property FNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFName
            End Get
        End Property
        
        Friend ReadOnly Property MInitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMInit
            End Get
        End Property
        
        Friend ReadOnly Property SSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSSN
            End Get
        End Property
        
        Friend ReadOnly Property OTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOT
            End Get
        End Property
        
        Friend ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property
        
        Friend ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property
        
        Friend ReadOnly Property ZipCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZipCode
            End Get
        End Property
        
        Friend ReadOnly Property StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnState
            End Get
        End Property
        
        Friend ReadOnly Property PhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhone
            End Get
        End Property
        
        Friend ReadOnly Property PayRate_HRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayRate_HR
            End Get
        End Property
        
        Friend ReadOnly Property OTMultiplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTMultiplier
            End Get
        End Property
        
        Friend ReadOnly Property SalaryAnnualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalaryAnnual
            End Get
        End Property
        
        Friend ReadOnly Property DateOfBirthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateOfBirth
            End Get
        End Property
        
        Friend ReadOnly Property HireDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHireDate
            End Get
        End Property
        
        Friend ReadOnly Property TerminationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerminationDate
            End Get
        End Property
        
        Friend ReadOnly Property HrsRegularColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHrsRegular
            End Get
        End Property
        
        Friend ReadOnly Property HrsOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHrsOT
            End Get
        End Property
        
        Friend ReadOnly Property HrsVacationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHrsVacation
            End Get
        End Property
        
        Friend ReadOnly Property HrsSickColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHrsSick
            End Get
        End Property
        
        Friend ReadOnly Property PaySalaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaySalary
            End Get
        End Property
        
        Friend ReadOnly Property PayRegularColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayRegular
            End Get
        End Property
        
        Friend ReadOnly Property PayOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayOT
            End Get
        End Property
        
        Friend ReadOnly Property PayVacationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayVacation
            End Get
        End Property
        
        Friend ReadOnly Property PaySickColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaySick
            End Get
        End Property
        
        Friend ReadOnly Property SSTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSSTax
            End Get
        End Property
        
        Friend ReadOnly Property MedicareTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMedicareTax
            End Get
        End Property
        
        Friend ReadOnly Property IncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncomeTax
            End Get
        End Property
        
        Friend ReadOnly Property StateIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateIncomeTax
            End Get
        End Property
        
        Friend ReadOnly Property FederalUnEmpTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFederalUnEmpTax
            End Get
        End Property
        
        Friend ReadOnly Property StateUnEmpTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateUnEmpTax
            End Get
        End Property
        
        Friend ReadOnly Property StateUnEmpTaxRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateUnEmpTaxRate
            End Get
        End Property
        
        Friend ReadOnly Property StateUnEmpWageLimitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateUnEmpWageLimit
            End Get
        End Property
        
        Friend ReadOnly Property GrossIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossIncome
            End Get
        End Property
        
        Friend ReadOnly Property GrossTaxableIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossTaxableIncome
            End Get
        End Property
        
        Friend ReadOnly Property GrossFICATaxableIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossFICATaxableIncome
            End Get
        End Property
        
        Friend ReadOnly Property GrossSSTaxableIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossSSTaxableIncome
            End Get
        End Property
        
        Friend ReadOnly Property NetIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetIncome
            End Get
        End Property
        
        Friend ReadOnly Property MaritalStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaritalStatus
            End Get
        End Property
        
        Friend ReadOnly Property NumOfAllowancesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumOfAllowances
            End Get
        End Property
        
        Friend ReadOnly Property EmploymentStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmploymentState
            End Get
        End Property
        
        Friend ReadOnly Property EmploymentCountyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmploymentCounty
            End Get
        End Property
        
        Friend ReadOnly Property MaritalStatusStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaritalStatusState
            End Get
        End Property
        
        Friend ReadOnly Property ResidentStatusStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResidentStatusState
            End Get
        End Property
        
        Friend ReadOnly Property NumOfAllowancesStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumOfAllowancesState
            End Get
        End Property
        
        Friend ReadOnly Property NumOfAllowancesState1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumOfAllowancesState1
            End Get
        End Property
        
        Friend ReadOnly Property CollectFedIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectFedIncomeTax
            End Get
        End Property
        
        Friend ReadOnly Property CollectFedUnempTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectFedUnempTax
            End Get
        End Property
        
        Friend ReadOnly Property CollectStateIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectStateIncomeTax
            End Get
        End Property
        
        Friend ReadOnly Property CollectStateUnempTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectStateUnempTax
            End Get
        End Property
        
        Friend ReadOnly Property CollectSocialSecurityTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectSocialSecurityTax
            End Get
        End Property
        
        Friend ReadOnly Property CollectMedicareTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectMedicareTax
            End Get
        End Property
        
        Friend ReadOnly Property StateTaxPctFedTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateTaxPctFedTax
            End Get
        End Property
        
        Friend ReadOnly Property FedIncomeTaxAdditionalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFedIncomeTaxAdditional
            End Get
        End Property
        
        Friend ReadOnly Property StateIncomeTaxAdditionalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateIncomeTaxAdditional
            End Get
        End Property
        
        Friend ReadOnly Property UD1DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD1Desc
            End Get
        End Property
        
        Friend ReadOnly Property UD1ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD1Val
            End Get
        End Property
        
        Friend ReadOnly Property UD2DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD2Desc
            End Get
        End Property
        
        Friend ReadOnly Property UD2ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD2Val
            End Get
        End Property
        
        Friend ReadOnly Property UD3DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD3Desc
            End Get
        End Property
        
        Friend ReadOnly Property UD3ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD3Val
            End Get
        End Property
        
        Friend ReadOnly Property UD4DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD4Desc
            End Get
        End Property
        
        Friend ReadOnly Property UD4ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD4Val
            End Get
        End Property
        
        Friend ReadOnly Property UD5DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD5Desc
            End Get
        End Property
        
        Friend ReadOnly Property UD5ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD5Val
            End Get
        End Property
        
        Friend ReadOnly Property UDPay1DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay1Desc
            End Get
        End Property
        
        Friend ReadOnly Property UDPay1ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay1Val
            End Get
        End Property
        
        Friend ReadOnly Property UDPay2DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay2Desc
            End Get
        End Property
        
        Friend ReadOnly Property UDPay2ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay2Val
            End Get
        End Property
        
        Friend ReadOnly Property UDPay3DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay3Desc
            End Get
        End Property
        
        Friend ReadOnly Property UDPay3ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay3Val
            End Get
        End Property
        
        Friend ReadOnly Property UDPay4DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay4Desc
            End Get
        End Property
        
        Friend ReadOnly Property UDPay4ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay4Val
            End Get
        End Property
        
        Friend ReadOnly Property UDPay5DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay5Desc
            End Get
        End Property
        
        Friend ReadOnly Property UDPay5ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay5Val
            End Get
        End Property
        
        Friend ReadOnly Property UDTaxableBitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDTaxableBits
            End Get
        End Property
        
        Friend ReadOnly Property UDFICATaxableBitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDFICATaxableBits
            End Get
        End Property
        
        Friend ReadOnly Property UDPctOfIncomeBitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPctOfIncomeBits
            End Get
        End Property
        
        Friend ReadOnly Property PayPeriodDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayPeriodDesc
            End Get
        End Property
        
        Friend ReadOnly Property UD1InputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD1Input
            End Get
        End Property
        
        Friend ReadOnly Property UD2InputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD2Input
            End Get
        End Property
        
        Friend ReadOnly Property UD3InputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD3Input
            End Get
        End Property
        
        Friend ReadOnly Property UD4InputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD4Input
            End Get
        End Property
        
        Friend ReadOnly Property UD5InputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD5Input
            End Get
        End Property
        
        Friend ReadOnly Property TerminatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerminated
            End Get
        End Property
        
        Friend ReadOnly Property SalaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalary
            End Get
        End Property
        
        Friend ReadOnly Property DateLastEditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateLastEdit
            End Get
        End Property
        
        Public Overloads Function AddPayrollArchiveRow(ByVal DateEndPeriod As Date, ByVal DateStartPeriod As Date, ByVal DateSubmitted As Date, ByVal LName As String, ByVal FName As String, ByVal MInit As String, ByVal SSN As String, ByVal OT As Boolean, ByVal Address As String, ByVal City As String, ByVal ZipCode As String, ByVal State As String, ByVal Phone As String, ByVal PayRate_HR As Decimal, ByVal OTMultiplier As Single, ByVal SalaryAnnual As Decimal, ByVal DateOfBirth As Date, ByVal HireDate As Date, ByVal TerminationDate As Date, ByVal HrsRegular As Single, ByVal HrsOT As Single, ByVal HrsVacation As Single, ByVal HrsSick As Single, ByVal PaySalary As Decimal, ByVal PayRegular As Decimal, ByVal PayOT As Decimal, ByVal PayVacation As Decimal, ByVal PaySick As Decimal, ByVal SSTax As Decimal, ByVal MedicareTax As Decimal, ByVal IncomeTax As Decimal, ByVal StateIncomeTax As Decimal, ByVal FederalUnEmpTax As Decimal, ByVal StateUnEmpTax As Decimal, ByVal StateUnEmpTaxRate As Single, ByVal StateUnEmpWageLimit As Single, ByVal GrossIncome As Decimal, ByVal GrossTaxableIncome As Decimal, ByVal GrossFICATaxableIncome As Decimal, ByVal GrossSSTaxableIncome As Decimal, ByVal NetIncome As Decimal, ByVal MaritalStatus As String, ByVal NumOfAllowances As Integer, ByVal EmploymentState As String, ByVal EmploymentCounty As String, ByVal MaritalStatusState As String, ByVal ResidentStatusState As String, ByVal NumOfAllowancesState As Integer, ByVal NumOfAllowancesState1 As Integer, ByVal CollectFedIncomeTax As Boolean, ByVal CollectFedUnempTax As Boolean, ByVal CollectStateIncomeTax As Boolean, ByVal CollectStateUnempTax As Boolean, ByVal CollectSocialSecurityTax As Boolean, ByVal CollectMedicareTax As Boolean, ByVal StateTaxPctFedTax As Single, ByVal FedIncomeTaxAdditional As Decimal, ByVal StateIncomeTaxAdditional As Decimal, ByVal UD1Desc As String, ByVal UD1Val As Single, ByVal UD2Desc As String, ByVal UD2Val As Single, ByVal UD3Desc As String, ByVal UD3Val As Single, ByVal UD4Desc As String, ByVal UD4Val As Single, ByVal UD5Desc As String, ByVal UD5Val As Single, ByVal UDPay1Desc As String, ByVal UDPay1Val As Decimal, ByVal UDPay2Desc As String, ByVal UDPay2Val As Decimal, ByVal UDPay3Desc As String, ByVal UDPay3Val As Decimal, ByVal UDPay4Desc As String, ByVal UDPay4Val As Decimal, ByVal UDPay5Desc As String, ByVal UDPay5Val As Decimal, ByVal UDTaxableBits As String, ByVal UDFICATaxableBits As String, ByVal UDPctOfIncomeBits As String, ByVal PayPeriodDesc As String, ByVal UD1Input As Single, ByVal UD2Input As Single, ByVal UD3Input As Single, ByVal UD4Input As Single, ByVal UD5Input As Single, ByVal Terminated As Boolean, ByVal Salary As Boolean, ByVal DateLastEdit As Date) As PayrollArchiveRow
            Dim rowPayrollArchiveRow As PayrollArchiveRow = CType(Me.NewRow,PayrollArchiveRow)
            rowPayrollArchiveRow.ItemArray = New Object() {DateEndPeriod, DateStartPeriod, DateSubmitted, LName, FName, MInit, SSN, OT, Address, City, ZipCode, State, Phone, PayRate_HR, OTMultiplier, SalaryAnnual, DateOfBirth, HireDate, TerminationDate, HrsRegular, HrsOT, HrsVacation, HrsSick, PaySalary, PayRegular, PayOT, PayVacation, PaySick, SSTax, MedicareTax, IncomeTax, StateIncomeTax, FederalUnEmpTax, StateUnEmpTax, StateUnEmpTaxRate, StateUnEmpWageLimit, GrossIncome, GrossTaxableIncome, GrossFICATaxableIncome, GrossSSTaxableIncome, NetIncome, MaritalStatus, NumOfAllowances, EmploymentState, EmploymentCounty, MaritalStatusState, ResidentStatusState, NumOfAllowancesState, NumOfAllowancesState1, CollectFedIncomeTax, CollectFedUnempTax, CollectStateIncomeTax, CollectStateUnempTax, CollectSocialSecurityTax, CollectMedicareTax, StateTaxPctFedTax, FedIncomeTaxAdditional, StateIncomeTaxAdditional, UD1Desc, UD1Val, UD2Desc, UD2Val, UD3Desc, UD3Val, UD4Desc, UD4Val, UD5Desc, UD5Val, UDPay1Desc, UDPay1Val, UDPay2Desc, UDPay2Val, UDPay3Desc, UDPay3Val, UDPay4Desc, UDPay4Val, UDPay5Desc, UDPay5Val, UDTaxableBits, UDFICATaxableBits, UDPctOfIncomeBits, PayPeriodDesc, UD1Input, UD2Input, UD3Input, UD4Input, UD5Input, Terminated, Salary, DateLastEdit}
            Me.Rows.Add(rowPayrollArchiveRow)
            Return rowPayrollArchiveRow
        End Function
        
        Public Function FindByDateEndPeriodDateSubmittedSSN(ByVal DateEndPeriod As Date, ByVal DateSubmitted As Date, ByVal SSN As String) As PayrollArchiveRow
            Return CType(Me.Rows.Find(New Object() {DateEndPeriod, DateSubmitted, SSN}),PayrollArchiveRow)
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PayrollArchiveDataTable = CType(MyBase.Clone,PayrollArchiveDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PayrollArchiveDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnDateEndPeriod = MyBase.Columns("DateEndPeriod")
            Me.columnDateStartPeriod = MyBase.Columns("DateStartPeriod")
            Me.columnDateSubmitted = MyBase.Columns("DateSubmitted")
            Me.columnLName = MyBase.Columns("LName")
            Me.columnFName = MyBase.Columns("FName")
            Me.columnMInit = MyBase.Columns("MInit")
            Me.columnSSN = MyBase.Columns("SSN")
            Me.columnOT = MyBase.Columns("OT")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnCity = MyBase.Columns("City")
            Me.columnZipCode = MyBase.Columns("ZipCode")
            Me.columnState = MyBase.Columns("State")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnPayRate_HR = MyBase.Columns("PayRate_HR")
            Me.columnOTMultiplier = MyBase.Columns("OTMultiplier")
            Me.columnSalaryAnnual = MyBase.Columns("SalaryAnnual")
            Me.columnDateOfBirth = MyBase.Columns("DateOfBirth")
            Me.columnHireDate = MyBase.Columns("HireDate")
            Me.columnTerminationDate = MyBase.Columns("TerminationDate")
            Me.columnHrsRegular = MyBase.Columns("HrsRegular")
            Me.columnHrsOT = MyBase.Columns("HrsOT")
            Me.columnHrsVacation = MyBase.Columns("HrsVacation")
            Me.columnHrsSick = MyBase.Columns("HrsSick")
            Me.columnPaySalary = MyBase.Columns("PaySalary")
            Me.columnPayRegular = MyBase.Columns("PayRegular")
            Me.columnPayOT = MyBase.Columns("PayOT")
            Me.columnPayVacation = MyBase.Columns("PayVacation")
            Me.columnPaySick = MyBase.Columns("PaySick")
            Me.columnSSTax = MyBase.Columns("SSTax")
            Me.columnMedicareTax = MyBase.Columns("MedicareTax")
            Me.columnIncomeTax = MyBase.Columns("IncomeTax")
            Me.columnStateIncomeTax = MyBase.Columns("StateIncomeTax")
            Me.columnFederalUnEmpTax = MyBase.Columns("FederalUnEmpTax")
            Me.columnStateUnEmpTax = MyBase.Columns("StateUnEmpTax")
            Me.columnStateUnEmpTaxRate = MyBase.Columns("StateUnEmpTaxRate")
            Me.columnStateUnEmpWageLimit = MyBase.Columns("StateUnEmpWageLimit")
            Me.columnGrossIncome = MyBase.Columns("GrossIncome")
            Me.columnGrossTaxableIncome = MyBase.Columns("GrossTaxableIncome")
            Me.columnGrossFICATaxableIncome = MyBase.Columns("GrossFICATaxableIncome")
            Me.columnGrossSSTaxableIncome = MyBase.Columns("GrossSSTaxableIncome")
            Me.columnNetIncome = MyBase.Columns("NetIncome")
            Me.columnMaritalStatus = MyBase.Columns("MaritalStatus")
            Me.columnNumOfAllowances = MyBase.Columns("NumOfAllowances")
            Me.columnEmploymentState = MyBase.Columns("EmploymentState")
            Me.columnEmploymentCounty = MyBase.Columns("EmploymentCounty")
            Me.columnMaritalStatusState = MyBase.Columns("MaritalStatusState")
            Me.columnResidentStatusState = MyBase.Columns("ResidentStatusState")
            Me.columnNumOfAllowancesState = MyBase.Columns("NumOfAllowancesState")
            Me.columnNumOfAllowancesState1 = MyBase.Columns("NumOfAllowancesState1")
            Me.columnCollectFedIncomeTax = MyBase.Columns("CollectFedIncomeTax")
            Me.columnCollectFedUnempTax = MyBase.Columns("CollectFedUnempTax")
            Me.columnCollectStateIncomeTax = MyBase.Columns("CollectStateIncomeTax")
            Me.columnCollectStateUnempTax = MyBase.Columns("CollectStateUnempTax")
            Me.columnCollectSocialSecurityTax = MyBase.Columns("CollectSocialSecurityTax")
            Me.columnCollectMedicareTax = MyBase.Columns("CollectMedicareTax")
            Me.columnStateTaxPctFedTax = MyBase.Columns("StateTaxPctFedTax")
            Me.columnFedIncomeTaxAdditional = MyBase.Columns("FedIncomeTaxAdditional")
            Me.columnStateIncomeTaxAdditional = MyBase.Columns("StateIncomeTaxAdditional")
            Me.columnUD1Desc = MyBase.Columns("UD1Desc")
            Me.columnUD1Val = MyBase.Columns("UD1Val")
            Me.columnUD2Desc = MyBase.Columns("UD2Desc")
            Me.columnUD2Val = MyBase.Columns("UD2Val")
            Me.columnUD3Desc = MyBase.Columns("UD3Desc")
            Me.columnUD3Val = MyBase.Columns("UD3Val")
            Me.columnUD4Desc = MyBase.Columns("UD4Desc")
            Me.columnUD4Val = MyBase.Columns("UD4Val")
            Me.columnUD5Desc = MyBase.Columns("UD5Desc")
            Me.columnUD5Val = MyBase.Columns("UD5Val")
            Me.columnUDPay1Desc = MyBase.Columns("UDPay1Desc")
            Me.columnUDPay1Val = MyBase.Columns("UDPay1Val")
            Me.columnUDPay2Desc = MyBase.Columns("UDPay2Desc")
            Me.columnUDPay2Val = MyBase.Columns("UDPay2Val")
            Me.columnUDPay3Desc = MyBase.Columns("UDPay3Desc")
            Me.columnUDPay3Val = MyBase.Columns("UDPay3Val")
            Me.columnUDPay4Desc = MyBase.Columns("UDPay4Desc")
            Me.columnUDPay4Val = MyBase.Columns("UDPay4Val")
            Me.columnUDPay5Desc = MyBase.Columns("UDPay5Desc")
            Me.columnUDPay5Val = MyBase.Columns("UDPay5Val")
            Me.columnUDTaxableBits = MyBase.Columns("UDTaxableBits")
            Me.columnUDFICATaxableBits = MyBase.Columns("UDFICATaxableBits")
            Me.columnUDPctOfIncomeBits = MyBase.Columns("UDPctOfIncomeBits")
            Me.columnPayPeriodDesc = MyBase.Columns("PayPeriodDesc")
            Me.columnUD1Input = MyBase.Columns("UD1Input")
            Me.columnUD2Input = MyBase.Columns("UD2Input")
            Me.columnUD3Input = MyBase.Columns("UD3Input")
            Me.columnUD4Input = MyBase.Columns("UD4Input")
            Me.columnUD5Input = MyBase.Columns("UD5Input")
            Me.columnTerminated = MyBase.Columns("Terminated")
            Me.columnSalary = MyBase.Columns("Salary")
            Me.columnDateLastEdit = MyBase.Columns("DateLastEdit")
        End Sub
        
        Private Sub InitClass()
            Me.columnDateEndPeriod = New Global.System.Data.DataColumn("DateEndPeriod", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateEndPeriod)
            Me.columnDateStartPeriod = New Global.System.Data.DataColumn("DateStartPeriod", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateStartPeriod)
            Me.columnDateSubmitted = New Global.System.Data.DataColumn("DateSubmitted", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateSubmitted)
            Me.columnLName = New Global.System.Data.DataColumn("LName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLName)
            Me.columnFName = New Global.System.Data.DataColumn("FName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFName)
            Me.columnMInit = New Global.System.Data.DataColumn("MInit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMInit)
            Me.columnSSN = New Global.System.Data.DataColumn("SSN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSSN)
            Me.columnOT = New Global.System.Data.DataColumn("OT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOT)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnZipCode = New Global.System.Data.DataColumn("ZipCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZipCode)
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnPhone = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone)
            Me.columnPayRate_HR = New Global.System.Data.DataColumn("PayRate_HR", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayRate_HR)
            Me.columnOTMultiplier = New Global.System.Data.DataColumn("OTMultiplier", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTMultiplier)
            Me.columnSalaryAnnual = New Global.System.Data.DataColumn("SalaryAnnual", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalaryAnnual)
            Me.columnDateOfBirth = New Global.System.Data.DataColumn("DateOfBirth", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateOfBirth)
            Me.columnHireDate = New Global.System.Data.DataColumn("HireDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHireDate)
            Me.columnTerminationDate = New Global.System.Data.DataColumn("TerminationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerminationDate)
            Me.columnHrsRegular = New Global.System.Data.DataColumn("HrsRegular", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHrsRegular)
            Me.columnHrsOT = New Global.System.Data.DataColumn("HrsOT", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHrsOT)
            Me.columnHrsVacation = New Global.System.Data.DataColumn("HrsVacation", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHrsVacation)
            Me.columnHrsSick = New Global.System.Data.DataColumn("HrsSick", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHrsSick)
            Me.columnPaySalary = New Global.System.Data.DataColumn("PaySalary", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaySalary)
            Me.columnPayRegular = New Global.System.Data.DataColumn("PayRegular", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayRegular)
            Me.columnPayOT = New Global.System.Data.DataColumn("PayOT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayOT)
            Me.columnPayVacation = New Global.System.Data.DataColumn("PayVacation", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayVacation)
            Me.columnPaySick = New Global.System.Data.DataColumn("PaySick", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaySick)
            Me.columnSSTax = New Global.System.Data.DataColumn("SSTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSSTax)
            Me.columnMedicareTax = New Global.System.Data.DataColumn("MedicareTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedicareTax)
            Me.columnIncomeTax = New Global.System.Data.DataColumn("IncomeTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncomeTax)
            Me.columnStateIncomeTax = New Global.System.Data.DataColumn("StateIncomeTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateIncomeTax)
            Me.columnFederalUnEmpTax = New Global.System.Data.DataColumn("FederalUnEmpTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFederalUnEmpTax)
            Me.columnStateUnEmpTax = New Global.System.Data.DataColumn("StateUnEmpTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateUnEmpTax)
            Me.columnStateUnEmpTaxRate = New Global.System.Data.DataColumn("StateUnEmpTaxRate", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateUnEmpTaxRate)
            Me.columnStateUnEmpWageLimit = New Global.System.Data.DataColumn("StateUnEmpWageLimit", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateUnEmpWageLimit)
            Me.columnGrossIncome = New Global.System.Data.DataColumn("GrossIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossIncome)
            Me.columnGrossTaxableIncome = New Global.System.Data.DataColumn("GrossTaxableIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossTaxableIncome)
            Me.columnGrossFICATaxableIncome = New Global.System.Data.DataColumn("GrossFICATaxableIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossFICATaxableIncome)
            Me.columnGrossSSTaxableIncome = New Global.System.Data.DataColumn("GrossSSTaxableIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossSSTaxableIncome)
            Me.columnNetIncome = New Global.System.Data.DataColumn("NetIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetIncome)
            Me.columnMaritalStatus = New Global.System.Data.DataColumn("MaritalStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaritalStatus)
            Me.columnNumOfAllowances = New Global.System.Data.DataColumn("NumOfAllowances", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumOfAllowances)
            Me.columnEmploymentState = New Global.System.Data.DataColumn("EmploymentState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmploymentState)
            Me.columnEmploymentCounty = New Global.System.Data.DataColumn("EmploymentCounty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmploymentCounty)
            Me.columnMaritalStatusState = New Global.System.Data.DataColumn("MaritalStatusState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaritalStatusState)
            Me.columnResidentStatusState = New Global.System.Data.DataColumn("ResidentStatusState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResidentStatusState)
            Me.columnNumOfAllowancesState = New Global.System.Data.DataColumn("NumOfAllowancesState", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumOfAllowancesState)
            Me.columnNumOfAllowancesState1 = New Global.System.Data.DataColumn("NumOfAllowancesState1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumOfAllowancesState1)
            Me.columnCollectFedIncomeTax = New Global.System.Data.DataColumn("CollectFedIncomeTax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollectFedIncomeTax)
            Me.columnCollectFedUnempTax = New Global.System.Data.DataColumn("CollectFedUnempTax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollectFedUnempTax)
            Me.columnCollectStateIncomeTax = New Global.System.Data.DataColumn("CollectStateIncomeTax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollectStateIncomeTax)
            Me.columnCollectStateUnempTax = New Global.System.Data.DataColumn("CollectStateUnempTax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollectStateUnempTax)
            Me.columnCollectSocialSecurityTax = New Global.System.Data.DataColumn("CollectSocialSecurityTax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollectSocialSecurityTax)
            Me.columnCollectMedicareTax = New Global.System.Data.DataColumn("CollectMedicareTax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollectMedicareTax)
            Me.columnStateTaxPctFedTax = New Global.System.Data.DataColumn("StateTaxPctFedTax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateTaxPctFedTax)
            Me.columnFedIncomeTaxAdditional = New Global.System.Data.DataColumn("FedIncomeTaxAdditional", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFedIncomeTaxAdditional)
            Me.columnStateIncomeTaxAdditional = New Global.System.Data.DataColumn("StateIncomeTaxAdditional", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateIncomeTaxAdditional)
            Me.columnUD1Desc = New Global.System.Data.DataColumn("UD1Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD1Desc)
            Me.columnUD1Val = New Global.System.Data.DataColumn("UD1Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD1Val)
            Me.columnUD2Desc = New Global.System.Data.DataColumn("UD2Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD2Desc)
            Me.columnUD2Val = New Global.System.Data.DataColumn("UD2Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD2Val)
            Me.columnUD3Desc = New Global.System.Data.DataColumn("UD3Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD3Desc)
            Me.columnUD3Val = New Global.System.Data.DataColumn("UD3Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD3Val)
            Me.columnUD4Desc = New Global.System.Data.DataColumn("UD4Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD4Desc)
            Me.columnUD4Val = New Global.System.Data.DataColumn("UD4Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD4Val)
            Me.columnUD5Desc = New Global.System.Data.DataColumn("UD5Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD5Desc)
            Me.columnUD5Val = New Global.System.Data.DataColumn("UD5Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD5Val)
            Me.columnUDPay1Desc = New Global.System.Data.DataColumn("UDPay1Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay1Desc)
            Me.columnUDPay1Val = New Global.System.Data.DataColumn("UDPay1Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay1Val)
            Me.columnUDPay2Desc = New Global.System.Data.DataColumn("UDPay2Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay2Desc)
            Me.columnUDPay2Val = New Global.System.Data.DataColumn("UDPay2Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay2Val)
            Me.columnUDPay3Desc = New Global.System.Data.DataColumn("UDPay3Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay3Desc)
            Me.columnUDPay3Val = New Global.System.Data.DataColumn("UDPay3Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay3Val)
            Me.columnUDPay4Desc = New Global.System.Data.DataColumn("UDPay4Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay4Desc)
            Me.columnUDPay4Val = New Global.System.Data.DataColumn("UDPay4Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay4Val)
            Me.columnUDPay5Desc = New Global.System.Data.DataColumn("UDPay5Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay5Desc)
            Me.columnUDPay5Val = New Global.System.Data.DataColumn("UDPay5Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay5Val)
            Me.columnUDTaxableBits = New Global.System.Data.DataColumn("UDTaxableBits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDTaxableBits)
            Me.columnUDFICATaxableBits = New Global.System.Data.DataColumn("UDFICATaxableBits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDFICATaxableBits)
            Me.columnUDPctOfIncomeBits = New Global.System.Data.DataColumn("UDPctOfIncomeBits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPctOfIncomeBits)
            Me.columnPayPeriodDesc = New Global.System.Data.DataColumn("PayPeriodDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayPeriodDesc)
            Me.columnUD1Input = New Global.System.Data.DataColumn("UD1Input", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD1Input)
            Me.columnUD2Input = New Global.System.Data.DataColumn("UD2Input", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD2Input)
            Me.columnUD3Input = New Global.System.Data.DataColumn("UD3Input", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD3Input)
            Me.columnUD4Input = New Global.System.Data.DataColumn("UD4Input", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD4Input)
            Me.columnUD5Input = New Global.System.Data.DataColumn("UD5Input", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD5Input)
            Me.columnTerminated = New Global.System.Data.DataColumn("Terminated", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerminated)
            Me.columnSalary = New Global.System.Data.DataColumn("Salary", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalary)
            Me.columnDateLastEdit = New Global.System.Data.DataColumn("DateLastEdit", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateLastEdit)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Dataset1Key4", New Global.System.Data.DataColumn() {Me.columnDateEndPeriod, Me.columnDateSubmitted, Me.columnSSN}, true))
            Me.columnDateEndPeriod.AllowDBNull = false
            Me.columnDateSubmitted.AllowDBNull = false
            Me.columnSSN.AllowDBNull = false
        End Sub
        
        Public Function NewPayrollArchiveRow() As PayrollArchiveRow
            Return CType(Me.NewRow,PayrollArchiveRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PayrollArchiveRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PayrollArchiveRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PayrollArchiveRowChanged(Me, New PayrollArchiveRowChangeEvent(CType(e.Row,PayrollArchiveRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PayrollArchiveRowChanging(Me, New PayrollArchiveRowChangeEvent(CType(e.Row,PayrollArchiveRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PayrollArchiveRowDeleted(Me, New PayrollArchiveRowChangeEvent(CType(e.Row,PayrollArchiveRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PayrollArchiveRowDeleting(Me, New PayrollArchiveRowChangeEvent(CType(e.Row,PayrollArchiveRow), e.Action))
        End Sub
        
        Public Sub RemovePayrollArchiveRow(ByVal row As PayrollArchiveRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class PayrollArchiveRow
        Inherits Global.System.Data.DataRow
        
        Private tablePayrollArchive As PayrollArchiveDataTable
        
    End Class
    
End Class
