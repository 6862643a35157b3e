' Wraps a payroll archive DataRow with typed members so callers read and write Boolean, Single,
' Decimal, String and Date values instead of raw Object cells. Every property getter fetches its
' cell through the DataRow indexer, using a column object reached through the row's
' tablePayrollArchive reference, converts it with CType, and turns a failed conversion, which is
' what a DBNull cell produces, into a StrongTypingException. Setters write back through the same
' indexer, so DataRow change tracking, events and column constraints apply. The IsXNull and
' SetXNull pairs test for and store DBNull in further columns, letting callers avoid that
' exception by checking first.
Option Strict Off
Option Explicit On

Partial Public Class Dataset1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PayrollArchiveRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Boolean flag kept in CollectFedUnempTaxColumn. The getter has no fallback for an empty
        ''' cell: a DBNull cell throws instead of reading as False, so code that loads partial rows
        ''' must fill this column or test it with DataRow.IsNull before reading.
        ''' </summary>
        Public Property CollectFedUnempTax() As Boolean
            Get
                ' The Try covers only the read and the conversion, and only InvalidCastException
                ' is caught; other failures of the indexer, such as ArgumentException for a column
                ' from another table or DeletedRowInaccessibleException on a deleted row, pass
                ' through unchanged.
                Try 
                    ' Me(column) is the DataRow indexer taking a DataColumn; it returns the
                    ' current version of the cell as Object. CType then converts that Object to
                    ' Boolean, and a DBNull cell fails at this step with InvalidCastException.
                    Return CType(Me(Me.tablePayrollArchive.CollectFedUnempTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    ' Rewrapping gives callers one DataSet-specific exception type for a null cell
                    ' while keeping the original cast failure as InnerException for diagnosis.
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing through the indexer raises the table's ColumnChanging and ColumnChanged
                ' events and, for an Unchanged row outside BeginEdit, moves RowState to Modified
                ' while keeping the old value as the Original version, so RejectChanges can
                ' restore it.
                Me(Me.tablePayrollArchive.CollectFedUnempTaxColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same read, convert and rewrap pattern as the other flags, against its own column.
        ''' Example: a cell holding True returns True; a DBNull cell surfaces as
        ''' StrongTypingException with the InvalidCastException inside.
        ''' </summary>
        Public Property CollectStateIncomeTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.CollectStateIncomeTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' The Boolean is boxed before storage; if the column's DataType is not Boolean,
                ' DataRow tries to convert the value and rejects one it cannot store with
                ' ArgumentException.
                Me(Me.tablePayrollArchive.CollectStateIncomeTaxColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each flag setter in this class writes just its own cell, so turning this on does nothing
        ''' to the income-tax flag above; keeping related flags consistent is left to callers.
        ''' </summary>
        Public Property CollectStateUnempTax() As Boolean
            Get
                Try 
                    ' Any InvalidCastException from this conversion is reported with the DBNull
                    ' message, whatever the cell actually held.
                    Return CType(Me(Me.tablePayrollArchive.CollectStateUnempTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.CollectStateUnempTaxColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Another independent Boolean column; read and write follow the same rules as the flags
        ''' above.
        ''' </summary>
        Public Property CollectSocialSecurityTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.CollectSocialSecurityTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.CollectSocialSecurityTaxColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last of the Collect flags here. A row built from scratch has whatever DefaultValue the
        ''' column defines; if that is DBNull, reading this before assigning it throws.
        ''' </summary>
        Public Property CollectMedicareTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.CollectMedicareTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.CollectMedicareTaxColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored and returned as Single, so it carries about seven significant decimal digits; a
        ''' value such as 0.1 is held as the nearest binary fraction rather than exactly, unlike the
        ''' Decimal amounts that follow.
        ''' </summary>
        Public Property StateTaxPctFedTax() As Single
            Get
                Try 
                    ' CType to Single goes through Visual Basic's conversion rules, so a cell
                    ' holding another numeric type such as Double is converted rather than
                    ' refused; only a conversion that fails reaches the Catch.
                    Return CType(Me(Me.tablePayrollArchive.StateTaxPctFedTaxColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.StateTaxPctFedTaxColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as Decimal, which keeps base-ten amounts exact: 12.34 written here reads back as
        ''' 12.34 with no binary rounding.
        ''' </summary>
        Public Property FedIncomeTaxAdditional() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.FedIncomeTaxAdditionalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' DataRow compares and stores the boxed Decimal; assigning the same value again
                ' still raises the column change events.
                Me(Me.tablePayrollArchive.FedIncomeTaxAdditionalColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' State counterpart of the federal Decimal above, in its own column; the two are never
        ''' combined or checked against each other here.
        ''' </summary>
        Public Property StateIncomeTaxAdditional() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.StateIncomeTaxAdditionalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.StateIncomeTaxAdditionalColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String getter: a stored text value comes back as is, while a DBNull cell throws, so a
        ''' caller wanting "no description" as a normal case must test the cell with DataRow.IsNull
        ''' first.
        ''' </summary>
        Public Property UD1Desc() As String
            Get
                Try 
                    ' CType from Object to String turns non-string contents into text but refuses
                    ' DBNull with InvalidCastException, which is what sends a null cell to the
                    ' Catch.
                    Return CType(Me(Me.tablePayrollArchive.UD1DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD1DescColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' UD1Val is Single while the UDPay values are Decimal. In Visual Basic, Single combined
        ''' with Decimal yields Single, so adding UDPay1Val 1234567.89 to a Single gives a result
        ''' near 1234568.375 that no longer holds the cents.
        ''' </summary>
        Public Property UD1Val() As Single
            Get
                Try 
                    ' Same conversion rules as the other Single properties: a Double cell is
                    ' narrowed, a DBNull cell throws.
                    Return CType(Me(Me.tablePayrollArchive.UD1ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD1ValColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Second description slot; it is not linked to UD1Desc or UD2Val by any code here, each is
        ''' its own column.
        ''' </summary>
        Public Property UD2Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD2DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD2DescColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Single value for the second slot; precision limits match UD1Val.
        ''' </summary>
        Public Property UD2Val() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD2ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD2ValColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Third description slot, same String rules as the first.
        ''' </summary>
        Public Property UD3Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD3DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD3DescColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Third Single value; a DBNull cell throws StrongTypingException rather than reading as
        ''' zero.
        ''' </summary>
        Public Property UD3Val() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD3ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD3ValColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fourth description slot, same String rules as the first.
        ''' </summary>
        Public Property UD4Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD4DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD4DescColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fourth Single value, same rules as the others.
        ''' </summary>
        Public Property UD4Val() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD4ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD4ValColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fifth description slot, same String rules as the first.
        ''' </summary>
        Public Property UD5Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD5DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD5DescColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fifth Single value; the UD slots in this class run from 1 to 5, each with a Desc, a Val
        ''' and an Input property.
        ''' </summary>
        Public Property UD5Val() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD5ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD5ValColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Description for the first UDPay slot; the value it pairs with is stored as Decimal, not
        ''' Single like the UD slots.
        ''' </summary>
        Public Property UDPay1Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay1DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay1DescColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal amount for the first UDPay slot; exact base-ten storage keeps totals over many
        ''' rows free of binary rounding drift.
        ''' </summary>
        Public Property UDPay1Val() As Decimal
            Get
                Try 
                    ' CType to Decimal also converts other numeric cell types; a Double cell is
                    ' converted to the nearest Decimal rather than refused.
                    Return CType(Me(Me.tablePayrollArchive.UDPay1ValColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay1ValColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Second UDPay description, String rules as above.
        ''' </summary>
        Public Property UDPay2Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay2DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay2DescColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Second UDPay amount, Decimal rules as above.
        ''' </summary>
        Public Property UDPay2Val() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay2ValColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay2ValColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Third UDPay description.
        ''' </summary>
        Public Property UDPay3Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay3DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay3DescColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Third UDPay amount.
        ''' </summary>
        Public Property UDPay3Val() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay3ValColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay3ValColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fourth UDPay description.
        ''' </summary>
        Public Property UDPay4Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay4DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay4DescColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fourth UDPay amount.
        ''' </summary>
        Public Property UDPay4Val() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay4ValColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay4ValColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fifth UDPay description.
        ''' </summary>
        Public Property UDPay5Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay5DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay5DescColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fifth UDPay amount; the UDPay slots in this class also run from 1 to 5.
        ''' </summary>
        Public Property UDPay5Val() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay5ValColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay5ValColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returned as the raw stored string; nothing here parses it, checks its length or ties it
        ''' to the UD slots, so any reading of its contents belongs to callers.
        ''' </summary>
        Public Property UDTaxableBits() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDTaxableBitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDTaxableBitsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Another raw string column with no parsing or validation in this class.
        ''' </summary>
        Public Property UDFICATaxableBits() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDFICATaxableBitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDFICATaxableBitsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Raw string column, stored and returned as given; a setter call with any text is accepted
        ''' as long as the column's own constraints, such as MaxLength, allow it.
        ''' </summary>
        Public Property UDPctOfIncomeBits() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPctOfIncomeBitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPctOfIncomeBitsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text label for the pay period; this class does not derive it from or check it against
        ''' the start-period date column.
        ''' </summary>
        Public Property PayPeriodDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.PayPeriodDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.PayPeriodDescColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Single input for the first UD slot, separate from UD1Val; nothing here computes one from
        ''' the other.
        ''' </summary>
        Public Property UD1Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD1InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD1InputColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Second UD input, Single rules as above.
        ''' </summary>
        Public Property UD2Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD2InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD2InputColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Third UD input.
        ''' </summary>
        Public Property UD3Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD3InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD3InputColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fourth UD input.
        ''' </summary>
        Public Property UD4Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD4InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD4InputColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fifth UD input; a DBNull cell throws like every typed getter in this class.
        ''' </summary>
        Public Property UD5Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD5InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD5InputColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean column set independently of TerminationDateColumn: the setter writes only this
        ''' cell, so marking a row terminated leaves the date untouched and callers keep the two
        ''' consistent.
        ''' </summary>
        Public Property Terminated() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.TerminatedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.TerminatedColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean column kept apart from SalaryAnnualColumn; this class does not relate the flag
        ''' to whether that amount is null.
        ''' </summary>
        Public Property Salary() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.SalaryColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.SalaryColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date column that no other setter in this class updates; callers that change a row must
        ''' assign it themselves if it should reflect the edit.
        ''' </summary>
        Public Property DateLastEdit() As Date
            Get
                Try 
                    ' A DBNull cell fails this conversion too, so rows without an edit date throw
                    ' here instead of returning Date.MinValue.
                    Return CType(Me(Me.tablePayrollArchive.DateLastEditColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.DateLastEditColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataRow.IsNull on the column object returns True exactly when the cell holds DBNull;
        ''' test this before reading the start-period value as a typed Date.
        ''' </summary>
        Public Function IsDateStartPeriodNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.DateStartPeriodColumn)
        End Function
        
        ''' <summary>
        ''' Convert.DBNull is DBNull.Value. Storing it goes through the same indexer as the setters,
        ''' so change tracking applies, and a column that disallows nulls rejects it with
        ''' NoNullAllowedException.
        ''' </summary>
        Public Sub SetDateStartPeriodNull()
            Me(Me.tablePayrollArchive.DateStartPeriodColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the last-name column, same DataRow.IsNull rule as the start-period check.
        ''' </summary>
        Public Function IsLNameNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.LNameColumn)
        End Function
        
        ''' <summary>
        ''' Clears the last name to DBNull; afterwards IsLNameNull returns True until a non-null
        ''' value is written to LNameColumn.
        ''' </summary>
        Public Sub SetLNameNull()
            Me(Me.tablePayrollArchive.LNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the first-name column.
        ''' </summary>
        Public Function IsFNameNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.FNameColumn)
        End Function
        
        ''' <summary>
        ''' Clears the first name to DBNull; on a Modified row, RejectChanges brings back the
        ''' Original value.
        ''' </summary>
        Public Sub SetFNameNull()
            Me(Me.tablePayrollArchive.FNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for MInitColumn.
        ''' </summary>
        Public Function IsMInitNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.MInitColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in MInitColumn.
        ''' </summary>
        Public Sub SetMInitNull()
            Me(Me.tablePayrollArchive.MInitColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for OTColumn.
        ''' </summary>
        Public Function IsOTNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.OTColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in OTColumn.
        ''' </summary>
        Public Sub SetOTNull()
            Me(Me.tablePayrollArchive.OTColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the address column.
        ''' </summary>
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.AddressColumn)
        End Function
        
        ''' <summary>
        ''' Clears the address; City, ZipCode and State keep their values, since each Set method
        ''' touches a single cell.
        ''' </summary>
        Public Sub SetAddressNull()
            Me(Me.tablePayrollArchive.AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the city column.
        ''' </summary>
        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.CityColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in CityColumn.
        ''' </summary>
        Public Sub SetCityNull()
            Me(Me.tablePayrollArchive.CityColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the zip code column.
        ''' </summary>
        Public Function IsZipCodeNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.ZipCodeColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in ZipCodeColumn.
        ''' </summary>
        Public Sub SetZipCodeNull()
            Me(Me.tablePayrollArchive.ZipCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the state column; this is a separate column from the state tax properties
        ''' above.
        ''' </summary>
        Public Function IsStateNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.StateColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in StateColumn.
        ''' </summary>
        Public Sub SetStateNull()
            Me(Me.tablePayrollArchive.StateColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the phone column.
        ''' </summary>
        Public Function IsPhoneNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.PhoneColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in PhoneColumn.
        ''' </summary>
        Public Sub SetPhoneNull()
            Me(Me.tablePayrollArchive.PhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for PayRate_HRColumn; test before treating the rate as a number.
        ''' </summary>
        Public Function IsPayRate_HRNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.PayRate_HRColumn)
        End Function
        
        ''' <summary>
        ''' Clearing the rate leaves the Salary flag and SalaryAnnual untouched.
        ''' </summary>
        Public Sub SetPayRate_HRNull()
            Me(Me.tablePayrollArchive.PayRate_HRColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for OTMultiplierColumn.
        ''' </summary>
        Public Function IsOTMultiplierNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.OTMultiplierColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in OTMultiplierColumn.
        ''' </summary>
        Public Sub SetOTMultiplierNull()
            Me(Me.tablePayrollArchive.OTMultiplierColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for SalaryAnnualColumn; independent of the Salary Boolean property.
        ''' </summary>
        Public Function IsSalaryAnnualNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.SalaryAnnualColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in SalaryAnnualColumn.
        ''' </summary>
        Public Sub SetSalaryAnnualNull()
            Me(Me.tablePayrollArchive.SalaryAnnualColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the date of birth column.
        ''' </summary>
        Public Function IsDateOfBirthNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.DateOfBirthColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in DateOfBirthColumn.
        ''' </summary>
        Public Sub SetDateOfBirthNull()
            Me(Me.tablePayrollArchive.DateOfBirthColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the hire date column.
        ''' </summary>
        Public Function IsHireDateNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.HireDateColumn)
        End Function
        
        ''' <summary>
        ''' After this call IsHireDateNull returns True until a date is written back to
        ''' HireDateColumn.
        ''' </summary>
        Public Sub SetHireDateNull()
            Me(Me.tablePayrollArchive.HireDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for TerminationDateColumn; this can be True while Terminated is True, because
        ''' nothing here links them.
        ''' </summary>
        Public Function IsTerminationDateNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.TerminationDateColumn)
        End Function
        
        ''' <summary>
        ''' Clearing the termination date does not reset the Terminated flag.
        ''' </summary>
        Public Sub SetTerminationDateNull()
            Me(Me.tablePayrollArchive.TerminationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the regular-hours column.
        ''' </summary>
        Public Function IsHrsRegularNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.HrsRegularColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in HrsRegularColumn.
        ''' </summary>
        Public Sub SetHrsRegularNull()
            Me(Me.tablePayrollArchive.HrsRegularColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the overtime-hours column.
        ''' </summary>
        Public Function IsHrsOTNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.HrsOTColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in HrsOTColumn; HrsRegular and HrsVacation are unaffected.
        ''' </summary>
        Public Sub SetHrsOTNull()
            Me(Me.tablePayrollArchive.HrsOTColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the vacation-hours column.
        ''' </summary>
        Public Function IsHrsVacationNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.HrsVacationColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in HrsVacationColumn, raising the same column change events as any setter.
        ''' </summary>
        Public Sub SetHrsVacationNull()
            Me(Me.tablePayrollArchive.HrsVacationColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
