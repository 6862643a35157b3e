Partial Public Class Dataset1
    Inherits Global.System.Data.DataSet
    
    Public Sub New()
        MyBase.New
        MyBase.Tables.Add(New PayrollArchiveDataTable)
        MyBase.Tables.Add(New EmployeeDataTable)
    End Sub
    
    Partial Public Class EmployeeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Private columnPayRate_Hr As Global.System.Data.DataColumn
        Private columnOTMultiplier As Global.System.Data.DataColumn
        Private columnSalaryAnnual As Global.System.Data.DataColumn
        Private columnDateOfBirth As Global.System.Data.DataColumn
        Private columnHireDate As Global.System.Data.DataColumn
        Private columnTerminationDate As Global.System.Data.DataColumn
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
        Private columnUD1Input As Global.System.Data.DataColumn
        Private columnUD2Input As Global.System.Data.DataColumn
        Private columnUD3Input As Global.System.Data.DataColumn
        Private columnUD4Input As Global.System.Data.DataColumn
        Private columnUD5Input As Global.System.Data.DataColumn
        Private columnTerminated As Global.System.Data.DataColumn
        Private columnSalary As Global.System.Data.DataColumn
        
        Public Event EmployeeRowDeleting As EmployeeRowChangeEventHandler
        
        Friend Sub New()
            MyBase.New
            Me.TableName = "Employee"
            Me.InitClass
        End Sub
        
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
        
        Friend ReadOnly Property PayRate_HrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayRate_Hr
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
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Private Sub InitClass()
            Me.columnLName = MyBase.Columns.Add("LName", GetType(String))
            Me.columnFName = MyBase.Columns.Add("FName", GetType(String))
            Me.columnMInit = MyBase.Columns.Add("MInit", GetType(String))
            Me.columnSSN = MyBase.Columns.Add("SSN", GetType(String))
            Me.columnOT = MyBase.Columns.Add("OT", GetType(Boolean))
            Me.columnAddress = MyBase.Columns.Add("Address", GetType(String))
            Me.columnCity = MyBase.Columns.Add("City", GetType(String))
            Me.columnZipCode = MyBase.Columns.Add("ZipCode", GetType(String))
            Me.columnState = MyBase.Columns.Add("State", GetType(String))
            Me.columnPhone = MyBase.Columns.Add("Phone", GetType(String))
            Me.columnPayRate_Hr = MyBase.Columns.Add("PayRate_Hr", GetType(Single))
            Me.columnOTMultiplier = MyBase.Columns.Add("OTMultiplier", GetType(Single))
            Me.columnSalaryAnnual = MyBase.Columns.Add("SalaryAnnual", GetType(Decimal))
            Me.columnDateOfBirth = MyBase.Columns.Add("DateOfBirth", GetType(Date))
            Me.columnHireDate = MyBase.Columns.Add("HireDate", GetType(Date))
            Me.columnTerminationDate = MyBase.Columns.Add("TerminationDate", GetType(Date))
            Me.columnMaritalStatus = MyBase.Columns.Add("MaritalStatus", GetType(String))
            Me.columnNumOfAllowances = MyBase.Columns.Add("NumOfAllowances", GetType(Integer))
            Me.columnEmploymentState = MyBase.Columns.Add("EmploymentState", GetType(String))
            Me.columnEmploymentCounty = MyBase.Columns.Add("EmploymentCounty", GetType(String))
            Me.columnMaritalStatusState = MyBase.Columns.Add("MaritalStatusState", GetType(String))
            Me.columnResidentStatusState = MyBase.Columns.Add("ResidentStatusState", GetType(String))
            Me.columnNumOfAllowancesState = MyBase.Columns.Add("NumOfAllowancesState", GetType(Integer))
            Me.columnNumOfAllowancesState1 = MyBase.Columns.Add("NumOfAllowancesState1", GetType(Integer))
            Me.columnCollectFedIncomeTax = MyBase.Columns.Add("CollectFedIncomeTax", GetType(Boolean))
            Me.columnCollectFedUnempTax = MyBase.Columns.Add("CollectFedUnempTax", GetType(Boolean))
            Me.columnCollectStateIncomeTax = MyBase.Columns.Add("CollectStateIncomeTax", GetType(Boolean))
            Me.columnCollectStateUnempTax = MyBase.Columns.Add("CollectStateUnempTax", GetType(Boolean))
            Me.columnCollectSocialSecurityTax = MyBase.Columns.Add("CollectSocialSecurityTax", GetType(Boolean))
            Me.columnCollectMedicareTax = MyBase.Columns.Add("CollectMedicareTax", GetType(Boolean))
            Me.columnStateTaxPctFedTax = MyBase.Columns.Add("StateTaxPctFedTax", GetType(Single))
            Me.columnFedIncomeTaxAdditional = MyBase.Columns.Add("FedIncomeTaxAdditional", GetType(Decimal))
            Me.columnStateIncomeTaxAdditional = MyBase.Columns.Add("StateIncomeTaxAdditional", GetType(Decimal))
            Me.columnUD1Input = MyBase.Columns.Add("UD1Input", GetType(Single))
            Me.columnUD2Input = MyBase.Columns.Add("UD2Input", GetType(Single))
            Me.columnUD3Input = MyBase.Columns.Add("UD3Input", GetType(Single))
            Me.columnUD4Input = MyBase.Columns.Add("UD4Input", GetType(Single))
            Me.columnUD5Input = MyBase.Columns.Add("UD5Input", GetType(Single))
            Me.columnTerminated = MyBase.Columns.Add("Terminated", GetType(Boolean))
            Me.columnSalary = MyBase.Columns.Add("Salary", GetType(Boolean))
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeeRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeRow)
        End Function
        
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent EmployeeRowDeleting(Me, New EmployeeRowChangeEvent(CType(e.Row,EmployeeRow), e.Action))
        End Sub
        
        Public Sub RemoveEmployeeRow(ByVal row As EmployeeRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class EmployeeRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmployee As EmployeeDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployee = CType(Me.Table,EmployeeDataTable)
        End Sub
        
        Public Property LName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.LNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.LNameColumn) = value
            End Set
        End Property
        
        Public Property FName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.FNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.FNameColumn) = value
            End Set
        End Property
        
        Public Property MInit() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.MInitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.MInitColumn) = value
            End Set
        End Property
        
        Public Property SSN() As String
            Get
                Return CType(Me(Me.tableEmployee.SSNColumn),String)
            End Get
            Set
                Me(Me.tableEmployee.SSNColumn) = value
            End Set
        End Property
        
        Public Property OT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.OTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.OTColumn) = value
            End Set
        End Property
        
        Public Property Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.AddressColumn) = value
            End Set
        End Property
        
        Public Property City() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.CityColumn) = value
            End Set
        End Property
        
        Public Property ZipCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.ZipCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.ZipCodeColumn) = value
            End Set
        End Property
        
        Public Property State() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.StateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.StateColumn) = value
            End Set
        End Property
        
        Public Property Phone() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.PhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.PhoneColumn) = value
            End Set
        End Property
        
        Public Property PayRate_Hr() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.PayRate_HrColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.PayRate_HrColumn) = value
            End Set
        End Property
        
        Public Property OTMultiplier() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.OTMultiplierColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.OTMultiplierColumn) = value
            End Set
        End Property
        
        Public Property SalaryAnnual() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.SalaryAnnualColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.SalaryAnnualColumn) = value
            End Set
        End Property
        
        Public Property DateOfBirth() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.DateOfBirthColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.DateOfBirthColumn) = value
            End Set
        End Property
        
        Public Property HireDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.HireDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.HireDateColumn) = value
            End Set
        End Property
        
        Public Property TerminationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.TerminationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.TerminationDateColumn) = value
            End Set
        End Property
        
        Public Property MaritalStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.MaritalStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.MaritalStatusColumn) = value
            End Set
        End Property
        
        Public Property NumOfAllowances() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.NumOfAllowancesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.NumOfAllowancesColumn) = value
            End Set
        End Property
        
        Public Property EmploymentState() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.EmploymentStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.EmploymentStateColumn) = value
            End Set
        End Property
        
        Public Property EmploymentCounty() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.EmploymentCountyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.EmploymentCountyColumn) = value
            End Set
        End Property
        
        Public Property MaritalStatusState() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.MaritalStatusStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.MaritalStatusStateColumn) = value
            End Set
        End Property
        
        Public Property ResidentStatusState() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.ResidentStatusStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.ResidentStatusStateColumn) = value
            End Set
        End Property
        
        Public Property NumOfAllowancesState() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.NumOfAllowancesStateColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.NumOfAllowancesStateColumn) = value
            End Set
        End Property
        
        Public Property NumOfAllowancesState1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.NumOfAllowancesState1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.NumOfAllowancesState1Column) = value
            End Set
        End Property
        
        Public Property CollectFedIncomeTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.CollectFedIncomeTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.CollectFedIncomeTaxColumn) = value
            End Set
        End Property
        
        Public Property CollectFedUnempTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.CollectFedUnempTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.CollectFedUnempTaxColumn) = value
            End Set
        End Property
        
        Public Property CollectStateIncomeTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.CollectStateIncomeTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.CollectStateIncomeTaxColumn) = value
            End Set
        End Property
        
        Public Property CollectStateUnempTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.CollectStateUnempTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.CollectStateUnempTaxColumn) = value
            End Set
        End Property
        
        Public Property CollectSocialSecurityTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.CollectSocialSecurityTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.CollectSocialSecurityTaxColumn) = value
            End Set
        End Property
        
        Public Property CollectMedicareTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.CollectMedicareTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.CollectMedicareTaxColumn) = value
            End Set
        End Property
        
        Public Property StateTaxPctFedTax() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.StateTaxPctFedTaxColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.StateTaxPctFedTaxColumn) = value
            End Set
        End Property
        
        Public Property FedIncomeTaxAdditional() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.FedIncomeTaxAdditionalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.FedIncomeTaxAdditionalColumn) = value
            End Set
        End Property
        
        Public Property StateIncomeTaxAdditional() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.StateIncomeTaxAdditionalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.StateIncomeTaxAdditionalColumn) = value
            End Set
        End Property
        
        Public Property UD1Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.UD1InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.UD1InputColumn) = value
            End Set
        End Property
        
        Public Property UD2Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.UD2InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.UD2InputColumn) = value
            End Set
        End Property
        
        Public Property UD3Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.UD3InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.UD3InputColumn) = value
            End Set
        End Property
        
        Public Property UD4Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.UD4InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.UD4InputColumn) = value
            End Set
        End Property
        
        Public Property UD5Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.UD5InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.UD5InputColumn) = value
            End Set
        End Property
        
        Public Property Terminated() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.TerminatedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.TerminatedColumn) = value
            End Set
        End Property
        
        Public Property Salary() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.SalaryColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.SalaryColumn) = value
            End Set
        End Property
        
        Public Function IsLNameNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.LNameColumn)
        End Function
        
        Public Sub SetLNameNull()
            Me(Me.tableEmployee.LNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFNameNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.FNameColumn)
        End Function
        
        Public Sub SetFNameNull()
            Me(Me.tableEmployee.FNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsMInitNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.MInitColumn)
        End Function
        
        Public Sub SetMInitNull()
            Me(Me.tableEmployee.MInitColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsOTNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.OTColumn)
        End Function
        
        Public Sub SetOTNull()
            Me(Me.tableEmployee.OTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.AddressColumn)
        End Function
        
        Public Sub SetAddressNull()
            Me(Me.tableEmployee.AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.CityColumn)
        End Function
        
        Public Sub SetCityNull()
            Me(Me.tableEmployee.CityColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsZipCodeNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.ZipCodeColumn)
        End Function
        
        Public Sub SetZipCodeNull()
            Me(Me.tableEmployee.ZipCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsStateNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.StateColumn)
        End Function
        
        Public Sub SetStateNull()
            Me(Me.tableEmployee.StateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPhoneNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.PhoneColumn)
        End Function
        
        Public Sub SetPhoneNull()
            Me(Me.tableEmployee.PhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPayRate_HrNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.PayRate_HrColumn)
        End Function
        
        Public Sub SetPayRate_HrNull()
            Me(Me.tableEmployee.PayRate_HrColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsOTMultiplierNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.OTMultiplierColumn)
        End Function
        
        Public Sub SetOTMultiplierNull()
            Me(Me.tableEmployee.OTMultiplierColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalaryAnnualNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.SalaryAnnualColumn)
        End Function
        
        Public Sub SetSalaryAnnualNull()
            Me(Me.tableEmployee.SalaryAnnualColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDateOfBirthNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.DateOfBirthColumn)
        End Function
        
        Public Sub SetDateOfBirthNull()
            Me(Me.tableEmployee.DateOfBirthColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsHireDateNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.HireDateColumn)
        End Function
        
        Public Sub SetHireDateNull()
            Me(Me.tableEmployee.HireDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTerminationDateNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.TerminationDateColumn)
        End Function
        
        Public Sub SetTerminationDateNull()
            Me(Me.tableEmployee.TerminationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsMaritalStatusNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.MaritalStatusColumn)
        End Function
        
        Public Sub SetMaritalStatusNull()
            Me(Me.tableEmployee.MaritalStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNumOfAllowancesNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.NumOfAllowancesColumn)
        End Function
        
        Public Sub SetNumOfAllowancesNull()
            Me(Me.tableEmployee.NumOfAllowancesColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsEmploymentStateNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.EmploymentStateColumn)
        End Function
        
        Public Sub SetEmploymentStateNull()
            Me(Me.tableEmployee.EmploymentStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsEmploymentCountyNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.EmploymentCountyColumn)
        End Function
        
        Public Sub SetEmploymentCountyNull()
            Me(Me.tableEmployee.EmploymentCountyColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsMaritalStatusStateNull() As Boolean
            Return Me.IsNull(Me.tableEmployee.MaritalStatusStateColumn)
        End Function
        
        Public Sub SetMaritalStatusStateNull()
            Me(Me.tableEmployee.MaritalStatusStateColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
