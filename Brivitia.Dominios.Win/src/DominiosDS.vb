Imports System.Data

Namespace Brivitia.Dominios.Win

    ''' <summary>
    ''' The data the letter reports print (a typed DataSet): one table per kind of letter, vehicles
    ''' (Cartas), accounts (Cuentas), tasa and generic accounts (Tasa), real estate (Inmobiliario) and
    ''' fines (Multas), with typed rows; CB holds the barcode image.
    ''' </summary>
    <Serializable()>
    Partial Public Class DominiosDS
        Inherits DataSet

        ''' <summary>
        ''' Builds the five tables in a fixed order, so Tables(0) is Cartas and Tables(4) is Multas.
        ''' Each DominiosDS creates its own table instances, and a DataTable can belong to only one
        ''' DataSet, so two of these objects never share tables or rows. The table names set in the
        ''' table constructors must stay distinct, because Tables.Add rejects a second table with a
        ''' name already in the set.
        ''' </summary>
        Public Sub New()
            ' DataSetName becomes the root element name when the set is written to or read from
            ' XML, so changing it changes the shape of any XML this set produces or accepts.
            DataSetName = "DominiosDS"
            ' Each table constructor has already set its TableName and added all its columns, so
            ' the table is complete before Add runs; Add also makes this DominiosDS the table's
            ' DataSet.
            Tables.Add(New CartasDataTable())
            Tables.Add(New CuentasDataTable())
            Tables.Add(New TasaDataTable())
            Tables.Add(New InmobiliarioDataTable())
            ' Multas is added last; code that finds tables by position rather than by name depends
            ' on this order.
            Tables.Add(New MultasDataTable())
        End Sub

        ''' <summary>A typed row: each column of the table as a property (a null reads as the type's default).</summary>
        Public MustInherit Class FilaDominios
            Inherits DataRow

            ''' <summary>
            ''' A DataRowBuilder is only handed out by the owning table while it creates a row. The
            ''' constructor is Protected, so only the typed row classes below can pass one on, and
            ''' no row can be made with New from outside the table.
            ''' </summary>
            Protected Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Reads a column by name and converts it to T. The DBNull test must come first,
            ''' because casting DBNull.Value to String, Byte(), Decimal, Boolean or Date would
            ''' throw. Returning Nothing yields Nothing for reference types and the zero value for
            ''' value types: an unset ImporteTotal reads 0D, an unset EsConstancia reads False and
            ''' an unset FechaEmision reads Date.MinValue.
            ''' </summary>
            Protected Function Leer(Of T)(ByVal columna As String) As T
                ' IsNull looks the column up by name and throws ArgumentException when no column
                ' has that name. A property whose column string does not match a column of its own
                ' table therefore fails on its first read and does not quietly return a default.
                If IsNull(columna) Then Return Nothing
                ' The typed setters only store values of the column's own type, so the value read
                ' back already has type T and the cast matches.
                Return CType(Me(columna), T)
            End Function

            ''' <summary>
            ''' Writes a column by name through the row indexer, which also throws ArgumentException
            ''' for an unknown name. Every typed property setter in this file routes through here.
            ''' </summary>
            Protected Sub Escribir(ByVal columna As String, ByVal valor As Object)
                ' Nothing is turned into DBNull.Value, the marker DataRow uses for a missing
                ' value. Only reference types can arrive as Nothing: a Decimal, Boolean or Date
                ' comes in boxed and is never Nothing, so the value-typed properties can never
                ' store null. For example, ImporteTotal = 0 stores 0, and a later read cannot tell
                ' it apart from an unset column, which also reads 0.
                Me(columna) = If(valor, DBNull.Value)
            End Sub
        End Class

        ''' <summary>
        ''' Deriving from TypedTableBase(Of CartasRow) makes the table enumerable as CartasRow, so
        ''' For Each and LINQ over it give typed rows without a cast. Its columns overlap with those
        ''' of Cuentas and Tasa but are declared separately, so a column added here does not appear
        ''' in the other tables.
        ''' </summary>
        Public Class CartasDataTable
            Inherits TypedTableBase(Of CartasRow)

            ''' <summary>
            ''' Each column is added with only a name and a type. Every column therefore accepts
            ''' DBNull and has no default value, and the table has no primary key or unique
            ''' constraint, so duplicate rows are accepted.
            ''' </summary>
            Public Sub New()
                ' The set finds this table through Tables("Cartas"), and in XML this name becomes
                ' the element name of each row.
                TableName = "Cartas"
                ' The order of Columns.Add sets each column's ordinal, so ItemArray and
                ' Item(Integer) positions depend on it. The typed properties look columns up by
                ' name and are not affected when the order changes.
                Columns.Add("Bis", GetType(String))
                ' This is the only binary column in the table. A row whose CB was never set reads
                ' as Nothing, not as an empty array, so code that draws it must handle a missing
                ' value.
                Columns.Add("CB", GetType(Byte()))
                Columns.Add("CP", GetType(String))
                Columns.Add("Calle", GetType(String))
                ' CantPeriodos is stored as text, so any count arrives already formatted, and
                ' sorting on this column compares strings ("10" sorts before "9").
                Columns.Add("CantPeriodos", GetType(String))
                ' CodigoBarra holds text and CB holds bytes. They are separate columns, and
                ' nothing in this class keeps one in step with the other.
                Columns.Add("CodigoBarra", GetType(String))
                Columns.Add("Cuenta", GetType(String))
                Columns.Add("Destinatario", GetType(String))
                Columns.Add("Dp", GetType(String))
                ' Fecha is a String column here, so a date is stored already formatted. Multas
                ' uses real Date columns for its dates instead.
                Columns.Add("Fecha", GetType(String))
                Columns.Add("Fila", GetType(String))
                Columns.Add("Firma", GetType(String))
                ' ImporteTotal is this table's only numeric column; through CartasRow an unset
                ' amount reads as 0D.
                Columns.Add("ImporteTotal", GetType(Decimal))
                Columns.Add("Localidad", GetType(String))
                Columns.Add("Mnbl", GetType(String))
                Columns.Add("Nombre", GetType(String))
                Columns.Add("Nro", GetType(String))
                Columns.Add("Numero", GetType(String))
                Columns.Add("Observacion", GetType(String))
                Columns.Add("Piso", GetType(String))
                Columns.Add("Referencia", GetType(String))
                Columns.Add("Resaltado", GetType(String))
                Columns.Add("Seccion", GetType(String))
                Columns.Add("Texto", GetType(String))
                Columns.Add("Texto2", GetType(String))
                Columns.Add("TipoSepultura", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow creates the row through NewRowFromBuilder, so the object is already a
            ''' CartasRow and the cast succeeds. The row starts detached, with every column DBNull,
            ''' and it is not part of Rows until it is passed to AddCartasRow.
            ''' </summary>
            Public Function NewCartasRow() As CartasRow
                Return CType(NewRow(), CartasRow)
            End Function

            ''' <summary>
            ''' Rows.Add attaches the row and marks it Added. It throws if the row was created by
            ''' another table or is already in this one, so rows must come from this table's
            ''' NewCartasRow and be added only once.
            ''' </summary>
            Public Sub AddCartasRow(ByVal row As CartasRow)
                Rows.Add(row)
            End Sub

            ''' <summary>
            ''' DataTable calls this whenever it creates a row, both through NewRow and when rows
            ''' are loaded. Returning CartasRow here is what makes the cast in NewCartasRow and the
            ''' typed enumeration valid; without this override every row would be a plain DataRow.
            ''' </summary>
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New CartasRow(builder)
            End Function

            ''' <summary>
            ''' Tells DataTable which row class this table uses, so row arrays it builds, such as
            ''' the result of Select, hold CartasRow elements that can be cast back.
            ''' </summary>
            Protected Overrides Function GetRowType() As Type
                Return GetType(CartasRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row for the Cartas table. Each property passes a literal column name to Leer or
        ''' Escribir, so the string must match a name added in CartasDataTable; a mismatch compiles
        ''' but throws at run time.
        ''' </summary>
        Public Class CartasRow
            Inherits FilaDominios

            ''' <summary>
            ''' Friend limits construction to this assembly; the only caller shown is
            ''' CartasDataTable.NewRowFromBuilder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' All String properties follow one pattern: an unset column reads as Nothing and
            ''' assigning Nothing writes DBNull, while an empty string is stored as an empty string,
            ''' so "" and a missing value stay distinct.
            ''' </summary>
            Public Property Bis As String
                Get
                    ' Reads through Leer, so a DBNull Bis comes back as Nothing and not as an
                    ' empty string.
                    Return Leer(Of String)("Bis")
                End Get
                Set(ByVal value As String)
                    ' Writes through Escribir, so Bis = Nothing clears the column to DBNull.
                    Escribir("Bis", value)
                End Set
            End Property

            ''' <summary>
            ''' Assigning Nothing clears the image to DBNull. Any non-Nothing array, including one
            ''' of length zero, is stored as a value.
            ''' </summary>
            Public Property CB As Byte()
                Get
                    ' Leer(Of Byte()) returns Nothing for an unset image, so a caller that reads
                    ' .Length must check for Nothing first.
                    Return Leer(Of Byte())("CB")
                End Get
                Set(ByVal value As Byte())
                    ' The column type is Byte(), so only an array can be stored here; the typed
                    ' property keeps other types out.
                    Escribir("CB", value)
                End Set
            End Property

            Public Property CP As String
                Get
                    Return Leer(Of String)("CP")
                End Get
                Set(ByVal value As String)
                    Escribir("CP", value)
                End Set
            End Property

            Public Property Calle As String
                Get
                    Return Leer(Of String)("Calle")
                End Get
                Set(ByVal value As String)
                    Escribir("Calle", value)
                End Set
            End Property

            Public Property CantPeriodos As String
                Get
                    Return Leer(Of String)("CantPeriodos")
                End Get
                Set(ByVal value As String)
                    Escribir("CantPeriodos", value)
                End Set
            End Property

            ''' <summary>
            ''' This property covers the text form only; the image lives in CB, and setting one does
            ''' not change the other.
            ''' </summary>
            Public Property CodigoBarra As String
                Get
                    Return Leer(Of String)("CodigoBarra")
                End Get
                Set(ByVal value As String)
                    Escribir("CodigoBarra", value)
                End Set
            End Property

            Public Property Cuenta As String
                Get
                    Return Leer(Of String)("Cuenta")
                End Get
                Set(ByVal value As String)
                    Escribir("Cuenta", value)
                End Set
            End Property

            ''' <summary>
            ''' Destinatario exists in Cartas and Tasa but not in Cuentas, so the same name used on
            ''' a Cuentas row through the base indexer would throw.
            ''' </summary>
            Public Property Destinatario As String
                Get
                    Return Leer(Of String)("Destinatario")
                End Get
                Set(ByVal value As String)
                    Escribir("Destinatario", value)
                End Set
            End Property

            Public Property Dp As String
                Get
                    Return Leer(Of String)("Dp")
                End Get
                Set(ByVal value As String)
                    Escribir("Dp", value)
                End Set
            End Property

            Public Property Fecha As String
                Get
                    Return Leer(Of String)("Fecha")
                End Get
                Set(ByVal value As String)
                    Escribir("Fecha", value)
                End Set
            End Property

            Public Property Fila As String
                Get
                    Return Leer(Of String)("Fila")
                End Get
                Set(ByVal value As String)
                    Escribir("Fila", value)
                End Set
            End Property

            Public Property Firma As String
                Get
                    Return Leer(Of String)("Firma")
                End Get
                Set(ByVal value As String)
                    Escribir("Firma", value)
                End Set
            End Property

            ''' <summary>
            ''' The getter turns null into 0D, and the setter always stores a number. Once this
            ''' property has set the column, the same property cannot put it back to null.
            ''' </summary>
            Public Property ImporteTotal As Decimal
                Get
                    ' Leer(Of Decimal) returns 0D for DBNull, so a report total built from these
                    ' rows counts unset amounts as zero.
                    Return Leer(Of Decimal)("ImporteTotal")
                End Get
                Set(ByVal value As Decimal)
                    ' The Decimal is boxed before it reaches Escribir, so the If test there never
                    ' chooses DBNull for this column.
                    Escribir("ImporteTotal", value)
                End Set
            End Property

            Public Property Localidad As String
                Get
                    Return Leer(Of String)("Localidad")
                End Get
                Set(ByVal value As String)
                    Escribir("Localidad", value)
                End Set
            End Property

            Public Property Mnbl As String
                Get
                    Return Leer(Of String)("Mnbl")
                End Get
                Set(ByVal value As String)
                    Escribir("Mnbl", value)
                End Set
            End Property

            Public Property Nombre As String
                Get
                    Return Leer(Of String)("Nombre")
                End Get
                Set(ByVal value As String)
                    Escribir("Nombre", value)
                End Set
            End Property

            Public Property Nro As String
                Get
                    Return Leer(Of String)("Nro")
                End Get
                Set(ByVal value As String)
                    Escribir("Nro", value)
                End Set
            End Property

            Public Property Numero As String
                Get
                    Return Leer(Of String)("Numero")
                End Get
                Set(ByVal value As String)
                    Escribir("Numero", value)
                End Set
            End Property

            Public Property Observacion As String
                Get
                    Return Leer(Of String)("Observacion")
                End Get
                Set(ByVal value As String)
                    Escribir("Observacion", value)
                End Set
            End Property

            Public Property Piso As String
                Get
                    Return Leer(Of String)("Piso")
                End Get
                Set(ByVal value As String)
                    Escribir("Piso", value)
                End Set
            End Property

            ''' <summary>
            ''' Referencia, Resaltado and Texto2 exist in Cartas and Tasa but not in Cuentas.
            ''' </summary>
            Public Property Referencia As String
                Get
                    Return Leer(Of String)("Referencia")
                End Get
                Set(ByVal value As String)
                    Escribir("Referencia", value)
                End Set
            End Property

            ''' <summary>
            ''' Resaltado is a String column; any flag stored in it is text, not a Boolean.
            ''' </summary>
            Public Property Resaltado As String
                Get
                    Return Leer(Of String)("Resaltado")
                End Get
                Set(ByVal value As String)
                    Escribir("Resaltado", value)
                End Set
            End Property

            Public Property Seccion As String
                Get
                    Return Leer(Of String)("Seccion")
                End Get
                Set(ByVal value As String)
                    Escribir("Seccion", value)
                End Set
            End Property

            Public Property Texto As String
                Get
                    Return Leer(Of String)("Texto")
                End Get
                Set(ByVal value As String)
                    Escribir("Texto", value)
                End Set
            End Property

            ''' <summary>
            ''' Texto2 is a separate column from Texto; setting one leaves the other unchanged.
            ''' </summary>
            Public Property Texto2 As String
                Get
                    Return Leer(Of String)("Texto2")
                End Get
                Set(ByVal value As String)
                    Escribir("Texto2", value)
                End Set
            End Property

            Public Property TipoSepultura As String
                Get
                    Return Leer(Of String)("TipoSepultura")
                End Get
                Set(ByVal value As String)
                    Escribir("TipoSepultura", value)
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Cuentas has the Cartas columns minus Destinatario, Referencia, Resaltado and Texto2, 22
        ''' columns in all. It is declared independently, so the two tables can drift apart when
        ''' either one changes.
        ''' </summary>
        Public Class CuentasDataTable
            Inherits TypedTableBase(Of CuentasRow)

            ''' <summary>
            ''' As with Cartas, the columns have no defaults, no key and no constraints, and every
            ''' one of them accepts DBNull.
            ''' </summary>
            Public Sub New()
                ' The set finds this table by the name "Cuentas", so it must stay unique within
                ' the set.
                TableName = "Cuentas"
                Columns.Add("Bis", GetType(String))
                Columns.Add("CB", GetType(Byte()))
                Columns.Add("CP", GetType(String))
                Columns.Add("Calle", GetType(String))
                Columns.Add("CantPeriodos", GetType(String))
                Columns.Add("CodigoBarra", GetType(String))
                Columns.Add("Cuenta", GetType(String))
                ' Dp follows Cuenta directly here because Destinatario, which sits between them in
                ' Cartas, is not a column of this table; ordinals therefore differ from Cartas for
                ' every column after Cuenta.
                Columns.Add("Dp", GetType(String))
                Columns.Add("Fecha", GetType(String))
                Columns.Add("Fila", GetType(String))
                Columns.Add("Firma", GetType(String))
                ' The only Decimal column in Cuentas; through CuentasRow an unset amount reads as
                ' 0D.
                Columns.Add("ImporteTotal", GetType(Decimal))
                Columns.Add("Localidad", GetType(String))
                Columns.Add("Mnbl", GetType(String))
                Columns.Add("Nombre", GetType(String))
                Columns.Add("Nro", GetType(String))
                Columns.Add("Numero", GetType(String))
                Columns.Add("Observacion", GetType(String))
                Columns.Add("Piso", GetType(String))
                Columns.Add("Seccion", GetType(String))
                Columns.Add("Texto", GetType(String))
                Columns.Add("TipoSepultura", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow goes through the override below, so the cast to CuentasRow holds; the new row
            ''' is detached and all of its columns are DBNull.
            ''' </summary>
            Public Function NewCuentasRow() As CuentasRow
                Return CType(NewRow(), CuentasRow)
            End Function

            ''' <summary>
            ''' Throws if the row belongs to another table or is already in this one, so rows must
            ''' come from NewCuentasRow of this same instance.
            ''' </summary>
            Public Sub AddCuentasRow(ByVal row As CuentasRow)
                Rows.Add(row)
            End Sub

            ''' <summary>
            ''' Every row this table creates, whether from NewRow or from loading data, is a
            ''' CuentasRow because of this override.
            ''' </summary>
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New CuentasRow(builder)
            End Function

            ''' <summary>
            ''' Gives DataTable the row class, so arrays of rows it builds are typed as CuentasRow.
            ''' </summary>
            Protected Overrides Function GetRowType() As Type
                Return GetType(CuentasRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row for Cuentas. Its property names must each match a column added in
        ''' CuentasDataTable, because Leer and Escribir look columns up by name at run time.
        ''' </summary>
        Public Class CuentasRow
            Inherits FilaDominios

            ''' <summary>
            ''' Only the table's NewRowFromBuilder is shown creating these rows; Friend keeps
            ''' construction inside this assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Bis As String
                Get
                    Return Leer(Of String)("Bis")
                End Get
                Set(ByVal value As String)
                    Escribir("Bis", value)
                End Set
            End Property

            ''' <summary>
            ''' An unset image reads as Nothing; assigning Nothing clears it back to DBNull.
            ''' </summary>
            Public Property CB As Byte()
                Get
                    Return Leer(Of Byte())("CB")
                End Get
                Set(ByVal value As Byte())
                    Escribir("CB", value)
                End Set
            End Property

            Public Property CP As String
                Get
                    Return Leer(Of String)("CP")
                End Get
                Set(ByVal value As String)
                    Escribir("CP", value)
                End Set
            End Property

            Public Property Calle As String
                Get
                    Return Leer(Of String)("Calle")
                End Get
                Set(ByVal value As String)
                    Escribir("Calle", value)
                End Set
            End Property

            Public Property CantPeriodos As String
                Get
                    Return Leer(Of String)("CantPeriodos")
                End Get
                Set(ByVal value As String)
                    Escribir("CantPeriodos", value)
                End Set
            End Property

            Public Property CodigoBarra As String
                Get
                    Return Leer(Of String)("CodigoBarra")
                End Get
                Set(ByVal value As String)
                    Escribir("CodigoBarra", value)
                End Set
            End Property

            ''' <summary>
            ''' A String column, so account identifiers keep any leading zeros exactly as they were
            ''' written.
            ''' </summary>
            Public Property Cuenta As String
                Get
                    Return Leer(Of String)("Cuenta")
                End Get
                Set(ByVal value As String)
                    Escribir("Cuenta", value)
                End Set
            End Property

            Public Property Dp As String
                Get
                    Return Leer(Of String)("Dp")
                End Get
                Set(ByVal value As String)
                    Escribir("Dp", value)
                End Set
            End Property

            Public Property Fecha As String
                Get
                    Return Leer(Of String)("Fecha")
                End Get
                Set(ByVal value As String)
                    Escribir("Fecha", value)
                End Set
            End Property

            Public Property Fila As String
                Get
                    Return Leer(Of String)("Fila")
                End Get
                Set(ByVal value As String)
                    Escribir("Fila", value)
                End Set
            End Property

            Public Property Firma As String
                Get
                    Return Leer(Of String)("Firma")
                End Get
                Set(ByVal value As String)
                    Escribir("Firma", value)
                End Set
            End Property

            ''' <summary>
            ''' Null reads as 0D, and the setter cannot write null, so zero and unset look the same
            ''' to callers of this property.
            ''' </summary>
            Public Property ImporteTotal As Decimal
                Get
                    ' Leer maps DBNull to the Decimal default, 0D.
                    Return Leer(Of Decimal)("ImporteTotal")
                End Get
                Set(ByVal value As Decimal)
                    ' The boxed Decimal is never Nothing, so Escribir always stores the number.
                    Escribir("ImporteTotal", value)
                End Set
            End Property

            Public Property Localidad As String
                Get
                    Return Leer(Of String)("Localidad")
                End Get
                Set(ByVal value As String)
                    Escribir("Localidad", value)
                End Set
            End Property

            Public Property Mnbl As String
                Get
                    Return Leer(Of String)("Mnbl")
                End Get
                Set(ByVal value As String)
                    Escribir("Mnbl", value)
                End Set
            End Property

            Public Property Nombre As String
                Get
                    Return Leer(Of String)("Nombre")
                End Get
                Set(ByVal value As String)
                    Escribir("Nombre", value)
                End Set
            End Property

            Public Property Nro As String
                Get
                    Return Leer(Of String)("Nro")
                End Get
                Set(ByVal value As String)
                    Escribir("Nro", value)
                End Set
            End Property

            Public Property Numero As String
                Get
                    Return Leer(Of String)("Numero")
                End Get
                Set(ByVal value As String)
                    Escribir("Numero", value)
                End Set
            End Property

            Public Property Observacion As String
                Get
                    Return Leer(Of String)("Observacion")
                End Get
                Set(ByVal value As String)
                    Escribir("Observacion", value)
                End Set
            End Property

            Public Property Piso As String
                Get
                    Return Leer(Of String)("Piso")
                End Get
                Set(ByVal value As String)
                    Escribir("Piso", value)
                End Set
            End Property

            Public Property Seccion As String
                Get
                    Return Leer(Of String)("Seccion")
                End Get
                Set(ByVal value As String)
                    Escribir("Seccion", value)
                End Set
            End Property

            Public Property Texto As String
                Get
                    Return Leer(Of String)("Texto")
                End Get
                Set(ByVal value As String)
                    Escribir("Texto", value)
                End Set
            End Property

            Public Property TipoSepultura As String
                Get
                    Return Leer(Of String)("TipoSepultura")
                End Get
                Set(ByVal value As String)
                    Escribir("TipoSepultura", value)
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Tasa holds every Cartas column plus twelve more, 38 in all, and includes all seven
        ''' Inmobiliario columns as well, so one Tasa row can carry both the letter and the property
        ''' fields.
        ''' </summary>
        Public Class TasaDataTable
            Inherits TypedTableBase(Of TasaRow)

            ''' <summary>
            ''' Columns are typed but have no defaults, keys or constraints; an unset column reads
            ''' through TasaRow as Nothing, or as 0D for ImporteTotal.
            ''' </summary>
            Public Sub New()
                TableName = "Tasa"
                ' Column ordinals here follow this Add order, which interleaves the extra columns
                ' alphabetically, so positions differ from Cartas even for shared columns.
                Columns.Add("Bis", GetType(String))
                Columns.Add("CB", GetType(Byte()))
                Columns.Add("CP", GetType(String))
                ' CP, CP2 and CodigoPostal are three separate columns, and nothing in this class
                ' copies a value from one to another.
                Columns.Add("CP2", GetType(String))
                Columns.Add("Calle", GetType(String))
                Columns.Add("CantPeriodos", GetType(String))
                Columns.Add("CodigoBarra", GetType(String))
                ' CodigoPostal is also a column of Inmobiliario; the two tables store it
                ' independently.
                Columns.Add("CodigoPostal", GetType(String))
                Columns.Add("Contribuyente", GetType(String))
                Columns.Add("Cuenta", GetType(String))
                Columns.Add("Destinatario", GetType(String))
                Columns.Add("Domicilio", GetType(String))
                Columns.Add("DomicilioPostal", GetType(String))
                ' The column is named DominicilioEnvio, and TasaRow uses that exact string, so the
                ' property and the column must be renamed together or lookups will throw.
                Columns.Add("DominicilioEnvio", GetType(String))
                Columns.Add("Dp", GetType(String))
                Columns.Add("Fecha", GetType(String))
                Columns.Add("Fila", GetType(String))
                Columns.Add("Firma", GetType(String))
                ' The only Decimal column in Tasa; everything else except CB is text.
                Columns.Add("ImporteTotal", GetType(Decimal))
                Columns.Add("Localidad", GetType(String))
                Columns.Add("LocalidadEnvio", GetType(String))
                Columns.Add("Mnbl", GetType(String))
                Columns.Add("NomCatastral", GetType(String))
                Columns.Add("Nombre", GetType(String))
                Columns.Add("Nro", GetType(String))
                Columns.Add("Numero", GetType(String))
                Columns.Add("Observacion", GetType(String))
                Columns.Add("Partida", GetType(String))
                Columns.Add("Piso", GetType(String))
                Columns.Add("Provincia", GetType(String))
                Columns.Add("Referencia", GetType(String))
                Columns.Add("Resaltado", GetType(String))
                Columns.Add("Seccion", GetType(String))
                Columns.Add("Texto", GetType(String))
                Columns.Add("Texto2", GetType(String))
                Columns.Add("TipoSepultura", GetType(String))
                Columns.Add("Titular", GetType(String))
                Columns.Add("Ubicacion", GetType(String))
            End Sub

            ''' <summary>
            ''' The cast holds because NewRow creates rows through the NewRowFromBuilder override;
            ''' the row is detached until AddTasaRow is called.
            ''' </summary>
            Public Function NewTasaRow() As TasaRow
                Return CType(NewRow(), TasaRow)
            End Function

            ''' <summary>
            ''' Rejects a row from another table or one already added, so pair each call with
            ''' NewTasaRow on this same table.
            ''' </summary>
            Public Sub AddTasaRow(ByVal row As TasaRow)
                Rows.Add(row)
            End Sub

            ''' <summary>
            ''' Every row this table builds is a TasaRow, which the cast in NewTasaRow and the typed
            ''' enumeration rely on.
            ''' </summary>
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New TasaRow(builder)
            End Function

            ''' <summary>
            ''' Gives DataTable the row class, so arrays of rows it builds are typed as TasaRow.
            ''' </summary>
            Protected Overrides Function GetRowType() As Type
                Return GetType(TasaRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row for Tasa, with one property per column; each property's literal name must
        ''' match its column in TasaDataTable exactly.
        ''' </summary>
        Public Class TasaRow
            Inherits FilaDominios

            ''' <summary>
            ''' Construction is limited to this assembly, and the only caller shown is
            ''' TasaDataTable.NewRowFromBuilder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Bis As String
                Get
                    Return Leer(Of String)("Bis")
                End Get
                Set(ByVal value As String)
                    Escribir("Bis", value)
                End Set
            End Property

            Public Property CB As Byte()
                Get
                    Return Leer(Of Byte())("CB")
                End Get
                Set(ByVal value As Byte())
                    Escribir("CB", value)
                End Set
            End Property

            Public Property CP As String
                Get
                    Return Leer(Of String)("CP")
                End Get
                Set(ByVal value As String)
                    Escribir("CP", value)
                End Set
            End Property

            Public Property CP2 As String
                Get
                    Return Leer(Of String)("CP2")
                End Get
                Set(ByVal value As String)
                    Escribir("CP2", value)
                End Set
            End Property

            Public Property Calle As String
                Get
                    Return Leer(Of String)("Calle")
                End Get
                Set(ByVal value As String)
                    Escribir("Calle", value)
                End Set
            End Property

            Public Property CantPeriodos As String
                Get
                    Return Leer(Of String)("CantPeriodos")
                End Get
                Set(ByVal value As String)
                    Escribir("CantPeriodos", value)
                End Set
            End Property

            Public Property CodigoBarra As String
                Get
                    Return Leer(Of String)("CodigoBarra")
                End Get
                Set(ByVal value As String)
                    Escribir("CodigoBarra", value)
                End Set
            End Property

            Public Property CodigoPostal As String
                Get
                    Return Leer(Of String)("CodigoPostal")
                End Get
                Set(ByVal value As String)
                    Escribir("CodigoPostal", value)
                End Set
            End Property

            ''' <summary>
            ''' Contribuyente also exists in Inmobiliario, but values are not shared between the
            ''' tables; each row holds its own copy.
            ''' </summary>
            Public Property Contribuyente As String
                Get
                    Return Leer(Of String)("Contribuyente")
                End Get
                Set(ByVal value As String)
                    Escribir("Contribuyente", value)
                End Set
            End Property

            Public Property Cuenta As String
                Get
                    Return Leer(Of String)("Cuenta")
                End Get
                Set(ByVal value As String)
                    Escribir("Cuenta", value)
                End Set
            End Property

            Public Property Destinatario As String
                Get
                    Return Leer(Of String)("Destinatario")
                End Get
                Set(ByVal value As String)
                    Escribir("Destinatario", value)
                End Set
            End Property

            Public Property Domicilio As String
                Get
                    Return Leer(Of String)("Domicilio")
                End Get
                Set(ByVal value As String)
                    Escribir("Domicilio", value)
                End Set
            End Property

            Public Property DomicilioPostal As String
                Get
                    Return Leer(Of String)("DomicilioPostal")
                End Get
                Set(ByVal value As String)
                    Escribir("DomicilioPostal", value)
                End Set
            End Property

            ''' <summary>
            ''' Property and column both use the name DominicilioEnvio, and Leer and Escribir look
            ''' it up by that exact string.
            ''' </summary>
            Public Property DominicilioEnvio As String
                Get
                    Return Leer(Of String)("DominicilioEnvio")
                End Get
                Set(ByVal value As String)
                    Escribir("DominicilioEnvio", value)
                End Set
            End Property

            Public Property Dp As String
                Get
                    Return Leer(Of String)("Dp")
                End Get
                Set(ByVal value As String)
                    Escribir("Dp", value)
                End Set
            End Property

            Public Property Fecha As String
                Get
                    Return Leer(Of String)("Fecha")
                End Get
                Set(ByVal value As String)
                    Escribir("Fecha", value)
                End Set
            End Property

            Public Property Fila As String
                Get
                    Return Leer(Of String)("Fila")
                End Get
                Set(ByVal value As String)
                    Escribir("Fila", value)
                End Set
            End Property

            Public Property Firma As String
                Get
                    Return Leer(Of String)("Firma")
                End Get
                Set(ByVal value As String)
                    Escribir("Firma", value)
                End Set
            End Property

            ''' <summary>
            ''' Null reads as 0D, and assigning through this property always stores a number.
            ''' </summary>
            Public Property ImporteTotal As Decimal
                Get
                    Return Leer(Of Decimal)("ImporteTotal")
                End Get
                Set(ByVal value As Decimal)
                    Escribir("ImporteTotal", value)
                End Set
            End Property

            Public Property Localidad As String
                Get
                    Return Leer(Of String)("Localidad")
                End Get
                Set(ByVal value As String)
                    Escribir("Localidad", value)
                End Set
            End Property

            Public Property LocalidadEnvio As String
                Get
                    Return Leer(Of String)("LocalidadEnvio")
                End Get
                Set(ByVal value As String)
                    Escribir("LocalidadEnvio", value)
                End Set
            End Property

            Public Property Mnbl As String
                Get
                    Return Leer(Of String)("Mnbl")
                End Get
                Set(ByVal value As String)
                    Escribir("Mnbl", value)
                End Set
            End Property

            Public Property NomCatastral As String
                Get
                    Return Leer(Of String)("NomCatastral")
                End Get
                Set(ByVal value As String)
                    Escribir("NomCatastral", value)
                End Set
            End Property

            Public Property Nombre As String
                Get
                    Return Leer(Of String)("Nombre")
                End Get
                Set(ByVal value As String)
                    Escribir("Nombre", value)
                End Set
            End Property

            Public Property Nro As String
                Get
                    Return Leer(Of String)("Nro")
                End Get
                Set(ByVal value As String)
                    Escribir("Nro", value)
                End Set
            End Property

            Public Property Numero As String
                Get
                    Return Leer(Of String)("Numero")
                End Get
                Set(ByVal value As String)
                    Escribir("Numero", value)
                End Set
            End Property

            Public Property Observacion As String
                Get
                    Return Leer(Of String)("Observacion")
                End Get
                Set(ByVal value As String)
                    Escribir("Observacion", value)
                End Set
            End Property

            ''' <summary>
            ''' Partida is also an Inmobiliario column; here it is stored beside the letter fields
            ''' in the same row.
            ''' </summary>
            Public Property Partida As String
                Get
                    Return Leer(Of String)("Partida")
                End Get
                Set(ByVal value As String)
                    Escribir("Partida", value)
                End Set
            End Property

            Public Property Piso As String
                Get
                    Return Leer(Of String)("Piso")
                End Get
                Set(ByVal value As String)
                    Escribir("Piso", value)
                End Set
            End Property

            Public Property Provincia As String
                Get
                    Return Leer(Of String)("Provincia")
                End Get
                Set(ByVal value As String)
                    Escribir("Provincia", value)
                End Set
            End Property

            Public Property Referencia As String
                Get
                    Return Leer(Of String)("Referencia")
                End Get
                Set(ByVal value As String)
                    Escribir("Referencia", value)
                End Set
            End Property

            Public Property Resaltado As String
                Get
                    Return Leer(Of String)("Resaltado")
                End Get
                Set(ByVal value As String)
                    Escribir("Resaltado", value)
                End Set
            End Property

            Public Property Seccion As String
                Get
                    Return Leer(Of String)("Seccion")
                End Get
                Set(ByVal value As String)
                    Escribir("Seccion", value)
                End Set
            End Property

            Public Property Texto As String
                Get
                    Return Leer(Of String)("Texto")
                End Get
                Set(ByVal value As String)
                    Escribir("Texto", value)
                End Set
            End Property

            Public Property Texto2 As String
                Get
                    Return Leer(Of String)("Texto2")
                End Get
                Set(ByVal value As String)
                    Escribir("Texto2", value)
                End Set
            End Property

            Public Property TipoSepultura As String
                Get
                    Return Leer(Of String)("TipoSepultura")
                End Get
                Set(ByVal value As String)
                    Escribir("TipoSepultura", value)
                End Set
            End Property

            Public Property Titular As String
                Get
                    Return Leer(Of String)("Titular")
                End Get
                Set(ByVal value As String)
                    Escribir("Titular", value)
                End Set
            End Property

            ''' <summary>
            ''' Ubicacion is the last column added to Tasa, so it has the highest ordinal, 37.
            ''' </summary>
            Public Property Ubicacion As String
                Get
                    Return Leer(Of String)("Ubicacion")
                End Get
                Set(ByVal value As String)
                    Escribir("Ubicacion", value)
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Inmobiliario has only seven String columns and no CB, amount or date column, so every
        ''' property of its rows reads Nothing when unset and can be cleared by assigning Nothing.
        ''' </summary>
        Public Class InmobiliarioDataTable
            Inherits TypedTableBase(Of InmobiliarioRow)

            ''' <summary>
            ''' The columns have no defaults, keys or constraints; duplicate rows and all-null rows
            ''' are accepted.
            ''' </summary>
            Public Sub New()
                TableName = "Inmobiliario"
                Columns.Add("CodigoPostal", GetType(String))
                Columns.Add("Contribuyente", GetType(String))
                Columns.Add("DomicilioPostal", GetType(String))
                Columns.Add("Localidad", GetType(String))
                Columns.Add("Partida", GetType(String))
                Columns.Add("Provincia", GetType(String))
                Columns.Add("Ubicacion", GetType(String))
            End Sub

            ''' <summary>
            ''' Rows come back as InmobiliarioRow because of the NewRowFromBuilder override; the row
            ''' stays detached until it is added.
            ''' </summary>
            Public Function NewInmobiliarioRow() As InmobiliarioRow
                Return CType(NewRow(), InmobiliarioRow)
            End Function

            ''' <summary>
            ''' Throws for a row from another table or one already in this table.
            ''' </summary>
            Public Sub AddInmobiliarioRow(ByVal row As InmobiliarioRow)
                Rows.Add(row)
            End Sub

            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New InmobiliarioRow(builder)
            End Function

            Protected Overrides Function GetRowType() As Type
                Return GetType(InmobiliarioRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row for Inmobiliario; each property name must match one of the seven columns added
        ''' in InmobiliarioDataTable.
        ''' </summary>
        Public Class InmobiliarioRow
            Inherits FilaDominios

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Reading an unset CodigoPostal gives Nothing; assigning Nothing writes DBNull.
            ''' </summary>
            Public Property CodigoPostal As String
                Get
                    Return Leer(Of String)("CodigoPostal")
                End Get
                Set(ByVal value As String)
                    Escribir("CodigoPostal", value)
                End Set
            End Property

            Public Property Contribuyente As String
                Get
                    Return Leer(Of String)("Contribuyente")
                End Get
                Set(ByVal value As String)
                    Escribir("Contribuyente", value)
                End Set
            End Property

            Public Property DomicilioPostal As String
                Get
                    Return Leer(Of String)("DomicilioPostal")
                End Get
                Set(ByVal value As String)
                    Escribir("DomicilioPostal", value)
                End Set
            End Property

            Public Property Localidad As String
                Get
                    Return Leer(Of String)("Localidad")
                End Get
                Set(ByVal value As String)
                    Escribir("Localidad", value)
                End Set
            End Property

            Public Property Partida As String
                Get
                    Return Leer(Of String)("Partida")
                End Get
                Set(ByVal value As String)
                    Escribir("Partida", value)
                End Set
            End Property

            Public Property Provincia As String
                Get
                    Return Leer(Of String)("Provincia")
                End Get
                Set(ByVal value As String)
                    Escribir("Provincia", value)
                End Set
            End Property

            ''' <summary>
            ''' Like every property here, the value is a plain String, and Leer only converts DBNull
            ''' to Nothing.
            ''' </summary>
            Public Property Ubicacion As String
                Get
                    Return Leer(Of String)("Ubicacion")
                End Get
                Set(ByVal value As String)
                    Escribir("Ubicacion", value)
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Multas is the only table with real Date and Boolean columns, so three of its properties
        ''' and EsConstancia read as default values when unset instead of Nothing. Its amount,
        ''' ImporteMulta, is text, not a Decimal.
        ''' </summary>
        Public Class MultasDataTable
            Inherits TypedTableBase(Of MultasRow)

            ''' <summary>
            ''' Columns have no defaults, keys or constraints, so unset Date and Boolean columns
            ''' stay DBNull until written.
            ''' </summary>
            Public Sub New()
                TableName = "Multas"
                ' Articulo1 to Articulo6 and CodArt1 to CodArt6 are six fixed numbered columns
                ' each; a row can hold at most six of each, and more would need new columns here
                ' and in MultasRow.
                Columns.Add("Articulo1", GetType(String))
                Columns.Add("Articulo2", GetType(String))
                Columns.Add("Articulo3", GetType(String))
                Columns.Add("Articulo4", GetType(String))
                Columns.Add("Articulo5", GetType(String))
                Columns.Add("Articulo6", GetType(String))
                Columns.Add("Bis", GetType(String))
                ' The only binary column in Multas; an unset value reads as Nothing.
                Columns.Add("CB", GetType(Byte()))
                Columns.Add("CP", GetType(String))
                Columns.Add("Calle", GetType(String))
                ' CalleNro is a separate column from Calle; nothing here joins or splits them.
                Columns.Add("CalleNro", GetType(String))
                Columns.Add("CodArt1", GetType(String))
                Columns.Add("CodArt2", GetType(String))
                Columns.Add("CodArt3", GetType(String))
                Columns.Add("CodArt4", GetType(String))
                Columns.Add("CodArt5", GetType(String))
                Columns.Add("CodArt6", GetType(String))
                Columns.Add("CodigoBarra", GetType(String))
                Columns.Add("Dominio", GetType(String))
                ' This table uses a Dpto column where Cartas, Cuentas and Tasa use Dp, so code
                ' that writes by name must use the right one for each table.
                Columns.Add("Dpto", GetType(String))
                ' A Boolean column; through MultasRow an unset value reads as False, the same as
                ' an explicit False.
                Columns.Add("EsConstancia", GetType(Boolean))
                Columns.Add("Fecha", GetType(String))
                ' FechaEmision, FechaHasta and FechaRecepcion are Date columns, unlike the String
                ' Fecha, so an unset date reads as Date.MinValue (January 1 of year 1) through
                ' MultasRow.
                Columns.Add("FechaEmision", GetType(Date))
                Columns.Add("FechaHasta", GetType(Date))
                Columns.Add("FechaRecepcion", GetType(Date))
                Columns.Add("IdOrigen", GetType(String))
                ' ImporteMulta is text, so any amount arrives formatted, and it cannot be summed
                ' without parsing, unlike the Decimal ImporteTotal in the other tables.
                Columns.Add("ImporteMulta", GetType(String))
                Columns.Add("Infractor", GetType(String))
                Columns.Add("Localidad", GetType(String))
                Columns.Add("NumeroActa", GetType(String))
                Columns.Add("Observacion", GetType(String))
                Columns.Add("Piso", GetType(String))
                Columns.Add("Rebeldia", GetType(String))
                Columns.Add("Texto", GetType(String))
                Columns.Add("Torre", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow builds the row through NewRowFromBuilder, so the cast to MultasRow succeeds;
            ''' every column, including the dates and EsConstancia, starts as DBNull.
            ''' </summary>
            Public Function NewMultasRow() As MultasRow
                Return CType(NewRow(), MultasRow)
            End Function

            ''' <summary>
            ''' Throws if the row was created by another table or is already in this one.
            ''' </summary>
            Public Sub AddMultasRow(ByVal row As MultasRow)
                Rows.Add(row)
            End Sub

            ''' <summary>
            ''' Every row this table creates is a MultasRow, including rows created while data is
            ''' loaded into the table.
            ''' </summary>
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New MultasRow(builder)
            End Function

            ''' <summary>
            ''' Gives DataTable the row class, so arrays of rows it builds are typed as MultasRow.
            ''' </summary>
            Protected Overrides Function GetRowType() As Type
                Return GetType(MultasRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row for Multas. Its Date and Boolean properties map DBNull to default values on
        ''' read and can never write DBNull, because their values reach Escribir boxed.
        ''' </summary>
        Public Class MultasRow
            Inherits FilaDominios

            ''' <summary>
            ''' Friend construction; the only caller shown is MultasDataTable.NewRowFromBuilder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The six Articulo properties are independent; setting Articulo1 does not change
            ''' CodArt1 or any other numbered column.
            ''' </summary>
            Public Property Articulo1 As String
                Get
                    Return Leer(Of String)("Articulo1")
                End Get
                Set(ByVal value As String)
                    Escribir("Articulo1", value)
                End Set
            End Property

            Public Property Articulo2 As String
                Get
                    Return Leer(Of String)("Articulo2")
                End Get
                Set(ByVal value As String)
                    Escribir("Articulo2", value)
                End Set
            End Property

            Public Property Articulo3 As String
                Get
                    Return Leer(Of String)("Articulo3")
                End Get
                Set(ByVal value As String)
                    Escribir("Articulo3", value)
                End Set
            End Property

            Public Property Articulo4 As String
                Get
                    Return Leer(Of String)("Articulo4")
                End Get
                Set(ByVal value As String)
                    Escribir("Articulo4", value)
                End Set
            End Property

            Public Property Articulo5 As String
                Get
                    Return Leer(Of String)("Articulo5")
                End Get
                Set(ByVal value As String)
                    Escribir("Articulo5", value)
                End Set
            End Property

            Public Property Articulo6 As String
                Get
                    Return Leer(Of String)("Articulo6")
                End Get
                Set(ByVal value As String)
                    Escribir("Articulo6", value)
                End Set
            End Property

            Public Property Bis As String
                Get
                    Return Leer(Of String)("Bis")
                End Get
                Set(ByVal value As String)
                    Escribir("Bis", value)
                End Set
            End Property

            ''' <summary>
            ''' Assigning Nothing clears the image; an unset image reads as Nothing.
            ''' </summary>
            Public Property CB As Byte()
                Get
                    Return Leer(Of Byte())("CB")
                End Get
                Set(ByVal value As Byte())
                    Escribir("CB", value)
                End Set
            End Property

            Public Property CP As String
                Get
                    Return Leer(Of String)("CP")
                End Get
                Set(ByVal value As String)
                    Escribir("CP", value)
                End Set
            End Property

            Public Property Calle As String
                Get
                    Return Leer(Of String)("Calle")
                End Get
                Set(ByVal value As String)
                    Escribir("Calle", value)
                End Set
            End Property

            Public Property CalleNro As String
                Get
                    Return Leer(Of String)("CalleNro")
                End Get
                Set(ByVal value As String)
                    Escribir("CalleNro", value)
                End Set
            End Property

            Public Property CodArt1 As String
                Get
                    Return Leer(Of String)("CodArt1")
                End Get
                Set(ByVal value As String)
                    Escribir("CodArt1", value)
                End Set
            End Property

            Public Property CodArt2 As String
                Get
                    Return Leer(Of String)("CodArt2")
                End Get
                Set(ByVal value As String)
                    Escribir("CodArt2", value)
                End Set
            End Property

            Public Property CodArt3 As String
                Get
                    Return Leer(Of String)("CodArt3")
                End Get
                Set(ByVal value As String)
                    Escribir("CodArt3", value)
                End Set
            End Property

            Public Property CodArt4 As String
                Get
                    Return Leer(Of String)("CodArt4")
                End Get
                Set(ByVal value As String)
                    Escribir("CodArt4", value)
                End Set
            End Property

            Public Property CodArt5 As String
                Get
                    Return Leer(Of String)("CodArt5")
                End Get
                Set(ByVal value As String)
                    Escribir("CodArt5", value)
                End Set
            End Property

            Public Property CodArt6 As String
                Get
                    Return Leer(Of String)("CodArt6")
                End Get
                Set(ByVal value As String)
                    Escribir("CodArt6", value)
                End Set
            End Property

            Public Property CodigoBarra As String
                Get
                    Return Leer(Of String)("CodigoBarra")
                End Get
                Set(ByVal value As String)
                    Escribir("CodigoBarra", value)
                End Set
            End Property

            Public Property Dominio As String
                Get
                    Return Leer(Of String)("Dominio")
                End Get
                Set(ByVal value As String)
                    Escribir("Dominio", value)
                End Set
            End Property

            Public Property Dpto As String
                Get
                    Return Leer(Of String)("Dpto")
                End Get
                Set(ByVal value As String)
                    Escribir("Dpto", value)
                End Set
            End Property

            ''' <summary>
            ''' Unset and False are indistinguishable through this property, because Leer returns
            ''' False for DBNull.
            ''' </summary>
            Public Property EsConstancia As Boolean
                Get
                    ' Leer(Of Boolean) returns False when the column is DBNull.
                    Return Leer(Of Boolean)("EsConstancia")
                End Get
                Set(ByVal value As Boolean)
                    ' The boxed Boolean is never Nothing, so this setter always stores True or
                    ' False and cannot clear the column.
                    Escribir("EsConstancia", value)
                End Set
            End Property

            Public Property Fecha As String
                Get
                    Return Leer(Of String)("Fecha")
                End Get
                Set(ByVal value As String)
                    Escribir("Fecha", value)
                End Set
            End Property

            ''' <summary>
            ''' An unset emission date reads as Date.MinValue, so a caller that needs to detect "no
            ''' date" must compare against that value.
            ''' </summary>
            Public Property FechaEmision As Date
                Get
                    ' Leer(Of Date) turns DBNull into Date.MinValue.
                    Return Leer(Of Date)("FechaEmision")
                End Get
                Set(ByVal value As Date)
                    ' The setter always stores a Date; it cannot return the column to DBNull.
                    Escribir("FechaEmision", value)
                End Set
            End Property

            Public Property FechaHasta As Date
                Get
                    Return Leer(Of Date)("FechaHasta")
                End Get
                Set(ByVal value As Date)
                    Escribir("FechaHasta", value)
                End Set
            End Property

            ''' <summary>
            ''' Like FechaEmision and FechaHasta, an unset FechaRecepcion reads as Date.MinValue and
            ''' cannot be cleared through this setter.
            ''' </summary>
            Public Property FechaRecepcion As Date
                Get
                    Return Leer(Of Date)("FechaRecepcion")
                End Get
                Set(ByVal value As Date)
                    Escribir("FechaRecepcion", value)
                End Set
            End Property

            Public Property IdOrigen As String
                Get
                    Return Leer(Of String)("IdOrigen")
                End Get
                Set(ByVal value As String)
                    Escribir("IdOrigen", value)
                End Set
            End Property

            ''' <summary>
            ''' A String property, so it returns whatever text was stored, and Nothing when unset.
            ''' </summary>
            Public Property ImporteMulta As String
                Get
                    Return Leer(Of String)("ImporteMulta")
                End Get
                Set(ByVal value As String)
                    Escribir("ImporteMulta", value)
                End Set
            End Property

            Public Property Infractor As String
                Get
                    Return Leer(Of String)("Infractor")
                End Get
                Set(ByVal value As String)
                    Escribir("Infractor", value)
                End Set
            End Property

            Public Property Localidad As String
                Get
                    Return Leer(Of String)("Localidad")
                End Get
                Set(ByVal value As String)
                    Escribir("Localidad", value)
                End Set
            End Property

            Public Property NumeroActa As String
                Get
                    Return Leer(Of String)("NumeroActa")
                End Get
                Set(ByVal value As String)
                    Escribir("NumeroActa", value)
                End Set
            End Property

            Public Property Observacion As String
                Get
                    Return Leer(Of String)("Observacion")
                End Get
                Set(ByVal value As String)
                    Escribir("Observacion", value)
                End Set
            End Property

            Public Property Piso As String
                Get
                    Return Leer(Of String)("Piso")
                End Get
                Set(ByVal value As String)
                    Escribir("Piso", value)
                End Set
            End Property

            Public Property Rebeldia As String
                Get
                    Return Leer(Of String)("Rebeldia")
                End Get
                Set(ByVal value As String)
                    Escribir("Rebeldia", value)
                End Set
            End Property

            Public Property Texto As String
                Get
                    Return Leer(Of String)("Texto")
                End Get
                Set(ByVal value As String)
                    Escribir("Texto", value)
                End Set
            End Property

            ''' <summary>
            ''' Torre is the last column added to Multas, at ordinal 34, and like the other String
            ''' properties it reads Nothing when unset.
            ''' </summary>
            Public Property Torre As String
                Get
                    Return Leer(Of String)("Torre")
                End Get
                Set(ByVal value As String)
                    Escribir("Torre", value)
                End Set
            End Property

        End Class

    End Class

End Namespace
