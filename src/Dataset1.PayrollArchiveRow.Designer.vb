Option Strict Off
Option Explicit On
Imports System
Imports System.Data
Partial Public Class Dataset1
    Inherits DataSet
    
    Partial Public Class PayrollArchiveRow
        Inherits DataRow
        
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablePayrollArchive = CType(Me.Table,PayrollArchiveDataTable)
        End Sub
        
        Public Property DateEndPeriod() As Date
            Get
                Return CType(Me(Me.tablePayrollArchive.DateEndPeriodColumn),Date)
            End Get
            Set
                Me(Me.tablePayrollArchive.DateEndPeriodColumn) = value
            End Set
        End Property
        
        Public Property DateStartPeriod() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.DateStartPeriodColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.DateStartPeriodColumn) = value
            End Set
        End Property
        
        Public Property DateSubmitted() As Date
            Get
                Return CType(Me(Me.tablePayrollArchive.DateSubmittedColumn),Date)
            End Get
            Set
                Me(Me.tablePayrollArchive.DateSubmittedColumn) = value
            End Set
        End Property
        
        Public Property LName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.LNameColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.LNameColumn) = value
            End Set
        End Property
        
        Public Property FName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.FNameColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.FNameColumn) = value
            End Set
        End Property
        
        Public Property MInit() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.MInitColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.MInitColumn) = value
            End Set
        End Property
        
        Public Property SSN() As String
            Get
                Return CType(Me(Me.tablePayrollArchive.SSNColumn),String)
            End Get
            Set
                Me(Me.tablePayrollArchive.SSNColumn) = value
            End Set
        End Property
        
        Public Property OT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.OTColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.OTColumn) = value
            End Set
        End Property
        
        Public Property Address() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.AddressColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.AddressColumn) = value
            End Set
        End Property
        
        Public Property City() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.CityColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.CityColumn) = value
            End Set
        End Property
        
        Public Property ZipCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.ZipCodeColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.ZipCodeColumn) = value
            End Set
        End Property
        
        Public Property State() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.StateColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.StateColumn) = value
            End Set
        End Property
        
        Public Property Phone() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.PhoneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.PhoneColumn) = value
            End Set
        End Property
        
        Public Property PayRate_HR() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.PayRate_HRColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.PayRate_HRColumn) = value
            End Set
        End Property
        
        Public Property OTMultiplier() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.OTMultiplierColumn),Single)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.OTMultiplierColumn) = value
            End Set
        End Property
        
        Public Property SalaryAnnual() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.SalaryAnnualColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.SalaryAnnualColumn) = value
            End Set
        End Property
        
        Public Property DateOfBirth() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.DateOfBirthColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.DateOfBirthColumn) = value
            End Set
        End Property
        
        Public Property HireDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.HireDateColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.HireDateColumn) = value
            End Set
        End Property
        
        Public Property TerminationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.TerminationDateColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.TerminationDateColumn) = value
            End Set
        End Property
        
        Public Property HrsRegular() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.HrsRegularColumn),Single)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.HrsRegularColumn) = value
            End Set
        End Property
        
        Public Property HrsOT() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.HrsOTColumn),Single)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.HrsOTColumn) = value
            End Set
        End Property
        
        Public Property HrsVacation() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.HrsVacationColumn),Single)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.HrsVacationColumn) = value
            End Set
        End Property
        
        Public Property HrsSick() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.HrsSickColumn),Single)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.HrsSickColumn) = value
            End Set
        End Property
        
        Public Property PaySalary() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.PaySalaryColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.PaySalaryColumn) = value
            End Set
        End Property
        
        Public Property PayRegular() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.PayRegularColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.PayRegularColumn) = value
            End Set
        End Property
        
        Public Property PayOT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.PayOTColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.PayOTColumn) = value
            End Set
        End Property
        
        Public Property PayVacation() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.PayVacationColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.PayVacationColumn) = value
            End Set
        End Property
        
        Public Property PaySick() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.PaySickColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.PaySickColumn) = value
            End Set
        End Property
        
        Public Property SSTax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.SSTaxColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.SSTaxColumn) = value
            End Set
        End Property
        
        Public Property MedicareTax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.MedicareTaxColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.MedicareTaxColumn) = value
            End Set
        End Property
        
        Public Property IncomeTax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.IncomeTaxColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.IncomeTaxColumn) = value
            End Set
        End Property
        
        Public Property StateIncomeTax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.StateIncomeTaxColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.StateIncomeTaxColumn) = value
            End Set
        End Property
        
        Public Property FederalUnEmpTax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.FederalUnEmpTaxColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.FederalUnEmpTaxColumn) = value
            End Set
        End Property
        
        Public Property StateUnEmpTax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.StateUnEmpTaxColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.StateUnEmpTaxColumn) = value
            End Set
        End Property
        
        Public Property StateUnEmpTaxRate() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.StateUnEmpTaxRateColumn),Single)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.StateUnEmpTaxRateColumn) = value
            End Set
        End Property
        
        Public Property StateUnEmpWageLimit() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.StateUnEmpWageLimitColumn),Single)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.StateUnEmpWageLimitColumn) = value
            End Set
        End Property
        
        Public Property GrossIncome() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.GrossIncomeColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.GrossIncomeColumn) = value
            End Set
        End Property
        
        Public Property GrossTaxableIncome() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.GrossTaxableIncomeColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.GrossTaxableIncomeColumn) = value
            End Set
        End Property
        
        Public Property GrossFICATaxableIncome() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.GrossFICATaxableIncomeColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.GrossFICATaxableIncomeColumn) = value
            End Set
        End Property
        
        Public Property GrossSSTaxableIncome() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.GrossSSTaxableIncomeColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.GrossSSTaxableIncomeColumn) = value
            End Set
        End Property
        
        Public Property NetIncome() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.NetIncomeColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.NetIncomeColumn) = value
            End Set
        End Property
        
        Public Property MaritalStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.MaritalStatusColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.MaritalStatusColumn) = value
            End Set
        End Property
        
        Public Property NumOfAllowances() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.NumOfAllowancesColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.NumOfAllowancesColumn) = value
            End Set
        End Property
        
        Public Property EmploymentState() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.EmploymentStateColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.EmploymentStateColumn) = value
            End Set
        End Property
        
        Public Property EmploymentCounty() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.EmploymentCountyColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.EmploymentCountyColumn) = value
            End Set
        End Property
        
        Public Property MaritalStatusState() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.MaritalStatusStateColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.MaritalStatusStateColumn) = value
            End Set
        End Property
        
        Public Property ResidentStatusState() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.ResidentStatusStateColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.ResidentStatusStateColumn) = value
            End Set
        End Property
        
        Public Property NumOfAllowancesState() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.NumOfAllowancesStateColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.NumOfAllowancesStateColumn) = value
            End Set
        End Property
        
        Public Property NumOfAllowancesState1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.NumOfAllowancesState1Column),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.NumOfAllowancesState1Column) = value
            End Set
        End Property
        
        Public Property CollectFedIncomeTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.CollectFedIncomeTaxColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.CollectFedIncomeTaxColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
