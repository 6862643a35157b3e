Partial Public Class Dataset1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EmployeeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
