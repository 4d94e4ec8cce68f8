' Defines the data shapes exchanged as XML, each a plain class whose public read/write properties
' the XML serializer maps to child elements, written in declaration order. clsEstadistica is the
' largest shape: header values plus arrays of clsCompras, clsVentas, clsDevoluciones,
' clsInventarios, clsTotalizadores, clsRecepcionesCompras and clsAjuste, and single clsAditivos
' and clsLubricantes objects. clsConfiguracion joins clsConfiguracionColumna and clsAlerta arrays,
' clsTiposAlertas wraps clsTipoAlerta entries, and PermisosEspeciales holds TipoPermiso entries.
' No class validates or derives anything: every property stores and returns its backing field, so
' all rules about values live with the code that fills them.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsEstadistica
    
    ''' <summary>
    ''' Groups one Modulo and one Usuario with an array of TipoPermiso entries. Serializable lets
    ''' binary formatters copy the private fields, while the XmlType namespace sets the namespace
    ''' the XML serializer uses for this type; changing it changes the XML names and stops data in
    ''' the current shape from binding.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class PermisosEspeciales
        Inherits Object
        
        ''' <summary>
        ''' Binary serialization records this value under the private field name, so renaming a
        ''' backing field breaks binary data even though the XML, which follows the property name,
        ''' would not change.
        ''' </summary>
        Private moduloField As String
        
        Private usuarioField As String
        
        ''' <summary>
        ''' Starts as Nothing, not as an empty array; after reading XML it stays Nothing when no
        ''' Permisos element was present, so callers must check for Nothing before looping over it.
        ''' </summary>
        Private permisosField() As TipoPermiso
        
        Public Property Modulo() As String
            Get
                Return Me.moduloField
            End Get
            Set
                ' Stores the value with no check; a Nothing string is left out of the XML entirely
                ' and reads back as Nothing, while an empty string travels as an empty element and
                ' reads back as empty.
                Me.moduloField = value
            End Set
        End Property
        
        Public Property Usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                Me.usuarioField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With IsNullable False a Nothing entry is skipped rather than written as a nil element,
        ''' so an array of three with one Nothing arrives holding two items and later indexes shift
        ''' down by one.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Permisos() As TipoPermiso()
            Get
                Return Me.permisosField
            End Get
            Set
                ' Keeps the caller's array reference rather than a copy, so changing an element of
                ' that array afterwards changes what this object will serialize.
                Me.permisosField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds an Integer Id, a Descripcion string and a Boolean Valor. Nothing here checks that Ids
    ''' are unique, so duplicate Ids inside one Permisos array are accepted and serialized as given.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class TipoPermiso
        Inherits Object
        
        ''' <summary>
        ''' Integer defaults to 0, so reading XML that lacks an Id element gives the same result as
        ''' an explicit 0.
        ''' </summary>
        Private idField As Integer
        
        Private descripcionField As String
        
        ''' <summary>
        ''' Boolean defaults to False, so an entry read from XML without a Valor element looks the
        ''' same as one sent with Valor False.
        ''' </summary>
        Private valorField As Boolean
        
        Public Property Id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property Descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
            End Set
        End Property
        
        Public Property Valor() As Boolean
            Get
                Return Me.valorField
            End Get
            Set
                Me.valorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs an Integer Folio with a Mensaje string. Folio has no separate unset state: 0 is both
    ''' its default and a value that can be sent, so a reader cannot tell a missing element from an
    ''' explicit zero.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsResultado
        Inherits Object
        
        Private folioField As Integer
        
        Private mensajeField As String
        
        Public Property Folio() As Integer
            Get
                Return Me.folioField
            End Get
            Set
                Me.folioField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Mensaje may be Nothing, in which case no element is written; code that shows it should
        ''' allow for Nothing as well as an empty string.
        ''' </summary>
        Public Property Mensaje() As String
            Get
                Return Me.mensajeField
            End Get
            Set
                Me.mensajeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries one alert entry for a Columna: Tipo as an Integer code, strTipo as text, Valor as a
    ''' Decimal and two colour strings, plus who changed it and when. Tipo and strTipo are
    ''' independent fields, so setting one never updates the other; code that changes Tipo must also
    ''' set strTipo if anything relies on it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsAlerta
        Inherits Object
        
        Private columnaField As String
        
        ''' <summary>
        ''' Any Integer is accepted; TipoAlerta names only 1 to 5, so a value such as 0, which is
        ''' also the default when the element is missing, has no named member.
        ''' </summary>
        Private tipoField As Integer
        
        Private strTipoField As String
        
        ''' <summary>
        ''' Decimal keeps base-ten digits exactly, so a value like 0.1 survives the round trip
        ''' through XML without the small errors a Double would add.
        ''' </summary>
        Private valorField As Decimal
        
        ''' <summary>
        ''' Colours are held as plain text; whatever string is set is sent unchanged and nothing in
        ''' this class parses or checks it.
        ''' </summary>
        Private backColorField As String
        
        Private foreColorField As String
        
        Private usuarioCambioField As String
        
        ''' <summary>
        ''' A Date is never Nothing; when unset it holds Date.MinValue and the serializer writes
        ''' that value instead of leaving the element out.
        ''' </summary>
        Private fechaCambioField As Date
        
        Public Property Columna() As String
            Get
                Return Me.columnaField
            End Get
            Set
                Me.columnaField = value
            End Set
        End Property
        
        Public Property Tipo() As Integer
            Get
                Return Me.tipoField
            End Get
            Set
                Me.tipoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name is taken from the property as is, so it is strTipo with a lowercase s;
        ''' XML names are case-sensitive, and renaming the property to StrTipo would stop incoming
        ''' values from binding.
        ''' </summary>
        Public Property strTipo() As String
            Get
                Return Me.strTipoField
            End Get
            Set
                Me.strTipoField = value
            End Set
        End Property
        
        Public Property Valor() As Decimal
            Get
                Return Me.valorField
            End Get
            Set
                Me.valorField = value
            End Set
        End Property
        
        Public Property BackColor() As String
            Get
                Return Me.backColorField
            End Get
            Set
                Me.backColorField = value
            End Set
        End Property
        
        Public Property ForeColor() As String
            Get
                Return Me.foreColorField
            End Get
            Set
                Me.foreColorField = value
            End Set
        End Property
        
        Public Property UsuarioCambio() As String
            Get
                Return Me.usuarioCambioField
            End Get
            Set
                Me.usuarioCambioField = value
            End Set
        End Property
        
        Public Property FechaCambio() As Date
            Get
                Return Me.fechaCambioField
            End Get
            Set
                Me.fechaCambioField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds per-column settings: Redondeo and Decimales are separate Booleans and
    ''' CantidadDecimales an Integer, plus who changed it and when. No link is enforced between
    ''' them; Decimales False with CantidadDecimales 2 is stored and sent as given.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsConfiguracionColumna
        Inherits Object
        
        Private columnaField As String
        
        Private redondeoField As Boolean
        
        Private decimalesField As Boolean
        
        ''' <summary>
        ''' No range check is made, so negative numbers are accepted; if it is ever passed to
        ''' Math.Round as a digit count it must first be kept within 0 to 28, since Math.Round
        ''' throws ArgumentOutOfRangeException outside that range.
        ''' </summary>
        Private cantidadDecimalesField As Integer
        
        Private usuarioCambioField As String
        
        ''' <summary>
        ''' Like clsAlerta.FechaCambio this defaults to Date.MinValue, which is written to XML as a
        ''' real value when nothing set it.
        ''' </summary>
        Private fechaCambioField As Date
        
        Public Property Columna() As String
            Get
                Return Me.columnaField
            End Get
            Set
                Me.columnaField = value
            End Set
        End Property
        
        Public Property Redondeo() As Boolean
            Get
                Return Me.redondeoField
            End Get
            Set
                Me.redondeoField = value
            End Set
        End Property
        
        Public Property Decimales() As Boolean
            Get
                Return Me.decimalesField
            End Get
            Set
                Me.decimalesField = value
            End Set
        End Property
        
        Public Property CantidadDecimales() As Integer
            Get
                Return Me.cantidadDecimalesField
            End Get
            Set
                Me.cantidadDecimalesField = value
            End Set
        End Property
        
        Public Property UsuarioCambio() As String
            Get
                Return Me.usuarioCambioField
            End Get
            Set
                Me.usuarioCambioField = value
            End Set
        End Property
        
        Public Property FechaCambio() As Date
            Get
                Return Me.fechaCambioField
            End Get
            Set
                Me.fechaCambioField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Bundles column settings and alerts so both travel in one XML document. Either array can be
    ''' Nothing or empty, and nothing ties an alert's Columna to an entry in ConfiguracionColumnas,
    ''' so an alert may name a column that has no settings.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsConfiguracion
        Inherits Object
        
        ''' <summary>
        ''' Each entry is written as an element named after its type, clsConfiguracionColumna,
        ''' inside a ConfiguracionColumnas element, so renaming the class changes those item names.
        ''' </summary>
        Private configuracionColumnasField() As clsConfiguracionColumna
        
        ''' <summary>
        ''' Items are written as clsAlerta elements; unlike Permisos there is no array item
        ''' attribute here, so a change to how Nothing entries are handled would have to be made
        ''' explicitly.
        ''' </summary>
        Private alertasField() As clsAlerta
        
        Public Property ConfiguracionColumnas() As clsConfiguracionColumna()
            Get
                Return Me.configuracionColumnasField
            End Get
            Set
                Me.configuracionColumnasField = value
            End Set
        End Property
        
        Public Property Alertas() As clsAlerta()
            Get
                Return Me.alertasField
            End Get
            Set
                Me.alertasField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs an Integer Tipo with its Descripcion; these Tipo codes are the same kind of number as
    ''' clsAlerta.Tipo and TipoAlerta, but no type check connects the three, so they agree only by
    ''' value.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsTipoAlerta
        Inherits Object
        
        Private tipoField As Integer
        
        Private descripcionField As String
        
        Public Property Tipo() As Integer
            Get
                Return Me.tipoField
            End Get
            Set
                Me.tipoField = value
            End Set
        End Property
        
        Public Property Descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps the array so it travels as one object with a single TiposAlertas element; the field
    ''' stays Nothing unless set or read from XML, so both an empty and a missing list must be
    ''' handled.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsTiposAlertas
        Inherits Object
        
        Private tiposAlertasField() As clsTipoAlerta
        
        Public Property TiposAlertas() As clsTipoAlerta()
            Get
                Return Me.tiposAlertasField
            End Get
            Set
                Me.tiposAlertasField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds one row keyed by IDEstacion and a date split into Dia, Mes and Anio, with Integer
    ''' counts and Decimal _Pesos amounts. The three date parts are independent Integers, so Dia 31
    ''' with Mes 2 is stored as given; New Date(Anio, Mes, Dia) throws ArgumentOutOfRangeException
    ''' for such values.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsResumenAditivos
        Inherits Object
        
        ''' <summary>
        ''' IDEstacion and Estacion are filled independently; nothing checks that the name matches
        ''' the number.
        ''' </summary>
        Private iDEstacionField As Integer
        
        Private estacionField As String
        
        ''' <summary>
        ''' Counts are Integers while the matching _Pesos amounts are Decimals; neither is derived
        ''' from the other in this class.
        ''' </summary>
        Private aditivosField As Integer
        
        Private aditivos_PesosField As Decimal
        
        Private lubricantesField As Integer
        
        Private lubricantes_PesosField As Decimal
        
        ''' <summary>
        ''' Defaults to 0 when missing, which is outside any valid day, so a Date built from these
        ''' fields without checking would fail on an incomplete row.
        ''' </summary>
        Private diaField As Integer
        
        Private mesField As Integer
        
        Private anioField As Integer
        
        Public Property IDEstacion() As Integer
            Get
                Return Me.iDEstacionField
            End Get
            Set
                Me.iDEstacionField = value
            End Set
        End Property
        
        Public Property Estacion() As String
            Get
                Return Me.estacionField
            End Get
            Set
                Me.estacionField = value
            End Set
        End Property
        
        Public Property Aditivos() As Integer
            Get
                Return Me.aditivosField
            End Get
            Set
                Me.aditivosField = value
            End Set
        End Property
        
        Public Property Aditivos_Pesos() As Decimal
            Get
                Return Me.aditivos_PesosField
            End Get
            Set
                Me.aditivos_PesosField = value
            End Set
        End Property
        
        Public Property Lubricantes() As Integer
            Get
                Return Me.lubricantesField
            End Get
            Set
                Me.lubricantesField = value
            End Set
        End Property
        
        Public Property Lubricantes_Pesos() As Decimal
            Get
                Return Me.lubricantes_PesosField
            End Get
            Set
                Me.lubricantes_PesosField = value
            End Set
        End Property
        
        Public Property Dia() As Integer
            Get
                Return Me.diaField
            End Get
            Set
                Me.diaField = value
            End Set
        End Property
        
        Public Property Mes() As Integer
            Get
                Return Me.mesField
            End Get
            Set
                Me.mesField = value
            End Set
        End Property
        
        Public Property Anio() As Integer
            Get
                Return Me.anioField
            End Get
            Set
                Me.anioField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One row combining Zona, station, product and date with many Decimal measures. Every measure
    ''' is stored, not computed: setting Ventas or Inventarios leaves DifInv, PorcentajeInv and the
    ''' Acum values unchanged, so whoever fills a row must keep those values consistent.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsResumen
        Inherits Object
        
        ''' <summary>
        ''' Zona is a String here, while clsEstacionEstadistica.Zona is an Integer and Estacion
        ''' carries both forms; conversions between them are left to callers.
        ''' </summary>
        Private zonaField As String
        
        Private noEstacionField As Integer
        
        ''' <summary>
        ''' Unlike clsEstadistica.Fecha this date is text, so no parsing or format check happens and
        ''' it is sent exactly as set; sorting or comparing these values compares characters, which
        ''' matches calendar order only for a year-first format.
        ''' </summary>
        Private fechaField As String
        
        ''' <summary>
        ''' Integer product number beside the Producto text; as with the station fields, the class
        ''' does not check that the two describe the same product.
        ''' </summary>
        Private idProductoField As Integer
        
        Private nombreEstacionField As String
        
        Private productoField As String
        
        Private comprasField As Decimal
        
        Private aumentoField As Decimal
        
        Private difComprasField As Decimal
        
        Private totalizadorField As Decimal
        
        Private ventasField As Decimal
        
        Private devolucionesField As Decimal
        
        Private inventariosField As Decimal
        
        Private ajusteField As Decimal
        
        Private diferenciaLiqField As Decimal
        
        ''' <summary>
        ''' Stored as given; nothing here computes it from Inventarios or any other member.
        ''' </summary>
        Private difInvField As Decimal
        
        ''' <summary>
        ''' A plain Decimal with no fixed scale; the class does not decide whether it holds a
        ''' fraction or a percentage figure, so code that formats it must agree with whoever fills
        ''' it.
        ''' </summary>
        Private porcentajeInvField As Decimal
        
        ''' <summary>
        ''' Accumulated values are carried per row, not summed by this class; summing clsResumen
        ''' rows would count them once per row rather than giving a running total.
        ''' </summary>
        Private acumDifInvField As Decimal
        
        Private acumPorcentajeInvField As Decimal
        
        Public Property Zona() As String
            Get
                Return Me.zonaField
            End Get
            Set
                Me.zonaField = value
            End Set
        End Property
        
        Public Property NoEstacion() As Integer
            Get
                Return Me.noEstacionField
            End Get
            Set
                Me.noEstacionField = value
            End Set
        End Property
        
        Public Property Fecha() As String
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
        
        Public Property IdProducto() As Integer
            Get
                Return Me.idProductoField
            End Get
            Set
                Me.idProductoField = value
            End Set
        End Property
        
        Public Property NombreEstacion() As String
            Get
                Return Me.nombreEstacionField
            End Get
            Set
                Me.nombreEstacionField = value
            End Set
        End Property
        
        Public Property Producto() As String
            Get
                Return Me.productoField
            End Get
            Set
                Me.productoField = value
            End Set
        End Property
        
        Public Property Compras() As Decimal
            Get
                Return Me.comprasField
            End Get
            Set
                Me.comprasField = value
            End Set
        End Property
        
        Public Property Aumento() As Decimal
            Get
                Return Me.aumentoField
            End Get
            Set
                Me.aumentoField = value
            End Set
        End Property
        
        Public Property DifCompras() As Decimal
            Get
                Return Me.difComprasField
            End Get
            Set
                Me.difComprasField = value
            End Set
        End Property
        
        Public Property Totalizador() As Decimal
            Get
                Return Me.totalizadorField
            End Get
            Set
                Me.totalizadorField = value
            End Set
        End Property
        
        Public Property Ventas() As Decimal
            Get
                Return Me.ventasField
            End Get
            Set
                Me.ventasField = value
            End Set
        End Property
        
        Public Property Devoluciones() As Decimal
            Get
                Return Me.devolucionesField
            End Get
            Set
                Me.devolucionesField = value
            End Set
        End Property
        
        Public Property Inventarios() As Decimal
            Get
                Return Me.inventariosField
            End Get
            Set
                Me.inventariosField = value
            End Set
        End Property
        
        Public Property Ajuste() As Decimal
            Get
                Return Me.ajusteField
            End Get
            Set
                Me.ajusteField = value
            End Set
        End Property
        
        Public Property DiferenciaLiq() As Decimal
            Get
                Return Me.diferenciaLiqField
            End Get
            Set
                Me.diferenciaLiqField = value
            End Set
        End Property
        
        Public Property DifInv() As Decimal
            Get
                Return Me.difInvField
            End Get
            Set
                Me.difInvField = value
            End Set
        End Property
        
        Public Property PorcentajeInv() As Decimal
            Get
                Return Me.porcentajeInvField
            End Get
            Set
                Me.porcentajeInvField = value
            End Set
        End Property
        
        Public Property AcumDifInv() As Decimal
            Get
                Return Me.acumDifInvField
            End Get
            Set
                Me.acumDifInvField = value
            End Set
        End Property
        
        Public Property AcumPorcentajeInv() As Decimal
            Get
                Return Me.acumPorcentajeInvField
            End Get
            Set
                Me.acumPorcentajeInvField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Uses a different XML namespace from most classes in this file, shared only with Empresa, so
    ''' its elements are read and written under that namespace; moving it to the shared one would
    ''' change its XML names and stop existing data from binding.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class Estacion
        Inherits Object
        
        Private noEstacionField As Integer
        
        Private nombreEstacionField As String
        
        ''' <summary>
        ''' The zone appears twice, as intZona and strZona; the class keeps no link between them, so
        ''' either may be set without the other.
        ''' </summary>
        Private intZonaField As Integer
        
        Private strZonaField As String
        
        Public Property NoEstacion() As Integer
            Get
                Return Me.noEstacionField
            End Get
            Set
                Me.noEstacionField = value
            End Set
        End Property
        
        Public Property NombreEstacion() As String
            Get
                Return Me.nombreEstacionField
            End Get
            Set
                Me.nombreEstacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property name starts with a lowercase i, while Empresa uses IntZona; because XML
        ''' names are case-sensitive, the two classes write differently named elements for this
        ''' value.
        ''' </summary>
        Public Property intZona() As Integer
            Get
                Return Me.intZonaField
            End Get
            Set
                Me.intZonaField = value
            End Set
        End Property
        
        Public Property strZona() As String
            Get
                Return Me.strZonaField
            End Get
            Set
                Me.strZonaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Combines company and station details in one flat object under the same namespace as
    ''' Estacion. Nothing checks that the station fields belong with the company fields; each is
    ''' filled on its own.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class Empresa
        Inherits Object
        
        Private noEmpresaField As Integer
        
        Private nombreEmpresaField As String
        
        Private direccionEmpresaField As String
        
        Private ciudadEmpresaField As String
        
        Private cPEmpresaField As String
        
        Private rFCEmpresaField As String
        
        Private intZonaField As Integer
        
        ''' <summary>
        ''' IntEstacion and NoEstacion are two separate Integers; the class does not relate them, so
        ''' code using one must not assume the other holds the same number.
        ''' </summary>
        Private intEstacionField As Integer
        
        Private noEstacionField As Integer
        
        Private nombreEstacionField As String
        
        ''' <summary>
        ''' Sent exactly as set; this class does no format or length check on ClaveSIIC or the other
        ''' code and postal strings.
        ''' </summary>
        Private claveSIICField As String
        
        Private direccionEstacionField As String
        
        Private ciudadEstacionField As String
        
        Private cPEstacionField As String
        
        ''' <summary>
        ''' A Decimal with no range check; the class does not say whether it holds a rate such as
        ''' 0.16 or a figure such as 16, so any calculation using it must match how it was filled.
        ''' </summary>
        Private iVAField As Decimal
        
        ''' <summary>
        ''' A free-text string, serialized like the other strings: left out of the XML when Nothing.
        ''' </summary>
        Private letraEfectivoField As String
        
        Public Property NoEmpresa() As Integer
            Get
                Return Me.noEmpresaField
            End Get
            Set
                Me.noEmpresaField = value
            End Set
        End Property
        
        Public Property NombreEmpresa() As String
            Get
                Return Me.nombreEmpresaField
            End Get
            Set
                Me.nombreEmpresaField = value
            End Set
        End Property
        
        Public Property DireccionEmpresa() As String
            Get
                Return Me.direccionEmpresaField
            End Get
            Set
                Me.direccionEmpresaField = value
            End Set
        End Property
        
        Public Property CiudadEmpresa() As String
            Get
                Return Me.ciudadEmpresaField
            End Get
            Set
                Me.ciudadEmpresaField = value
            End Set
        End Property
        
        Public Property CPEmpresa() As String
            Get
                Return Me.cPEmpresaField
            End Get
            Set
                Me.cPEmpresaField = value
            End Set
        End Property
        
        Public Property RFCEmpresa() As String
            Get
                Return Me.rFCEmpresaField
            End Get
            Set
                Me.rFCEmpresaField = value
            End Set
        End Property
        
        Public Property IntZona() As Integer
            Get
                Return Me.intZonaField
            End Get
            Set
                Me.intZonaField = value
            End Set
        End Property
        
        Public Property IntEstacion() As Integer
            Get
                Return Me.intEstacionField
            End Get
            Set
                Me.intEstacionField = value
            End Set
        End Property
        
        Public Property NoEstacion() As Integer
            Get
                Return Me.noEstacionField
            End Get
            Set
                Me.noEstacionField = value
            End Set
        End Property
        
        Public Property NombreEstacion() As String
            Get
                Return Me.nombreEstacionField
            End Get
            Set
                Me.nombreEstacionField = value
            End Set
        End Property
        
        Public Property ClaveSIIC() As String
            Get
                Return Me.claveSIICField
            End Get
            Set
                Me.claveSIICField = value
            End Set
        End Property
        
        Public Property DireccionEstacion() As String
            Get
                Return Me.direccionEstacionField
            End Get
            Set
                Me.direccionEstacionField = value
            End Set
        End Property
        
        Public Property CiudadEstacion() As String
            Get
                Return Me.ciudadEstacionField
            End Get
            Set
                Me.ciudadEstacionField = value
            End Set
        End Property
        
        Public Property CPEstacion() As String
            Get
                Return Me.cPEstacionField
            End Get
            Set
                Me.cPEstacionField = value
            End Set
        End Property
        
        Public Property IVA() As Decimal
            Get
                Return Me.iVAField
            End Get
            Set
                Me.iVAField = value
            End Set
        End Property
        
        Public Property LetraEfectivo() As String
            Get
                Return Me.letraEfectivoField
            End Get
            Set
                Me.letraEfectivoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A smaller station shape than Estacion: Zona is only an Integer here, with no text form, and
    ''' it belongs to the shared namespace rather than the one Estacion uses.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsEstacionEstadistica
        Inherits Object
        
        Private noEstacionField As Integer
        
        Private nombreEstacionField As String
        
        Private zonaField As Integer
        
        Public Property NoEstacion() As Integer
            Get
                Return Me.noEstacionField
            End Get
            Set
                Me.noEstacionField = value
            End Set
        End Property
        
        Public Property NombreEstacion() As String
            Get
                Return Me.nombreEstacionField
            End Get
            Set
                Me.nombreEstacionField = value
            End Set
        End Property
        
        Public Property Zona() As Integer
            Get
                Return Me.zonaField
            End Get
            Set
                Me.zonaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Producto is an Integer here, whereas clsResumen and the line classes use Producto for text
    ''' and IDProducto for the number, so the same element name carries different XML types in
    ''' different classes.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsAjuste
        Inherits Object
        
        ''' <summary>
        ''' Defaults to 0 when missing, so an adjustment read without a Producto element cannot be
        ''' told apart from one for product number 0.
        ''' </summary>
        Private productoField As Integer
        
        Private ajusteField As Decimal
        
        Public Property Producto() As Integer
            Get
                Return Me.productoField
            End Get
            Set
                Me.productoField = value
            End Set
        End Property
        
        Public Property Ajuste() As Decimal
            Get
                Return Me.ajusteField
            End Get
            Set
                Me.ajusteField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Litros and LitrosDiaSig are separate Decimals; neither is derived from the other and both
    ''' default to 0 when missing.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsRecepcionesCompras
        Inherits Object
        
        Private iDProductoField As Integer
        
        Private productoField As String
        
        Private litrosField As Decimal
        
        Private litrosDiaSigField As Decimal
        
        Public Property IDProducto() As Integer
            Get
                Return Me.iDProductoField
            End Get
            Set
                Me.iDProductoField = value
            End Set
        End Property
        
        Public Property Producto() As String
            Get
                Return Me.productoField
            End Get
            Set
                Me.productoField = value
            End Set
        End Property
        
        Public Property Litros() As Decimal
            Get
                Return Me.litrosField
            End Get
            Set
                Me.litrosField = value
            End Set
        End Property
        
        Public Property LitrosDiaSig() As Decimal
            Get
                Return Me.litrosDiaSigField
            End Get
            Set
                Me.litrosDiaSigField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same two members as clsAditivos but a distinct type, so the serializer gives it its own type
    ''' name and one cannot stand in for the other.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsLubricantes
        Inherits Object
        
        ''' <summary>
        ''' Unidades is an Integer and cannot hold fractions, while Pesos is a Decimal; the class
        ''' does not link them.
        ''' </summary>
        Private unidadesField As Integer
        
        Private pesosField As Decimal
        
        Public Property Unidades() As Integer
            Get
                Return Me.unidadesField
            End Get
            Set
                Me.unidadesField = value
            End Set
        End Property
        
        Public Property Pesos() As Decimal
            Get
                Return Me.pesosField
            End Get
            Set
                Me.pesosField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Identical in shape to clsLubricantes; clsEstadistica holds one of each as single objects,
    ''' not arrays.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsAditivos
        Inherits Object
        
        Private unidadesField As Integer
        
        Private pesosField As Decimal
        
        Public Property Unidades() As Integer
            Get
                Return Me.unidadesField
            End Get
            Set
                Me.unidadesField = value
            End Set
        End Property
        
        Public Property Pesos() As Decimal
            Get
                Return Me.pesosField
            End Get
            Set
                Me.pesosField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One Litros value per IDProducto entry; nothing prevents two entries for the same product in
    ''' one array.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsTotalizadores
        Inherits Object
        
        Private iDProductoField As Integer
        
        Private productoField As String
        
        Private litrosField As Decimal
        
        Public Property IDProducto() As Integer
            Get
                Return Me.iDProductoField
            End Get
            Set
                Me.iDProductoField = value
            End Set
        End Property
        
        Public Property Producto() As String
            Get
                Return Me.productoField
            End Get
            Set
                Me.productoField = value
            End Set
        End Property
        
        Public Property Litros() As Decimal
            Get
                Return Me.litrosField
            End Get
            Set
                Me.litrosField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds Tanque to the product key, so several entries can share an IDProducto with different
    ''' Tanque values; summing Litros per product is left to callers.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsInventarios
        Inherits Object
        
        Private tanqueField As Integer
        
        Private iDProductoField As Integer
        
        Private productoField As String
        
        Private litrosField As Decimal
        
        Public Property Tanque() As Integer
            Get
                Return Me.tanqueField
            End Get
            Set
                Me.tanqueField = value
            End Set
        End Property
        
        Public Property IDProducto() As Integer
            Get
                Return Me.iDProductoField
            End Get
            Set
                Me.iDProductoField = value
            End Set
        End Property
        
        Public Property Producto() As String
            Get
                Return Me.productoField
            End Get
            Set
                Me.productoField = value
            End Set
        End Property
        
        Public Property Litros() As Decimal
            Get
                Return Me.litrosField
            End Get
            Set
                Me.litrosField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Devolucion is a Decimal amount and Autoriza a string; an entry with Autoriza Nothing is
    ''' still valid here and is sent without that element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsDevoluciones
        Inherits Object
        
        Private iDProductoField As Integer
        
        Private productoField As String
        
        Private devolucionField As Decimal
        
        Private autorizaField As String
        
        Public Property IDProducto() As Integer
            Get
                Return Me.iDProductoField
            End Get
            Set
                Me.iDProductoField = value
            End Set
        End Property
        
        Public Property Producto() As String
            Get
                Return Me.productoField
            End Get
            Set
                Me.productoField = value
            End Set
        End Property
        
        Public Property Devolucion() As Decimal
            Get
                Return Me.devolucionField
            End Get
            Set
                Me.devolucionField = value
            End Set
        End Property
        
        Public Property Autoriza() As String
            Get
                Return Me.autorizaField
            End Get
            Set
                Me.autorizaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as clsTotalizadores but a separate type, so entries of one cannot be placed in an
    ''' array of the other.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsVentas
        Inherits Object
        
        Private iDProductoField As Integer
        
        Private productoField As String
        
        Private litrosField As Decimal
        
        Public Property IDProducto() As Integer
            Get
                Return Me.iDProductoField
            End Get
            Set
                Me.iDProductoField = value
            End Set
        End Property
        
        Public Property Producto() As String
            Get
                Return Me.productoField
            End Get
            Set
                Me.productoField = value
            End Set
        End Property
        
        Public Property Litros() As Decimal
            Get
                Return Me.litrosField
            End Get
            Set
                Me.litrosField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries Factura text, a product, Litros, an Integer Turno, and Aumento and Diferencia as
    ''' stored Decimals; Diferencia is not computed from Litros or Aumento here, so the filler must
    ''' keep them in step.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsCompras
        Inherits Object
        
        Private facturaField As String
        
        Private iDProductoField As Integer
        
        Private productoField As String
        
        Private litrosField As Decimal
        
        Private turnoField As Integer
        
        Private aumentoField As Decimal
        
        Private diferenciaField As Decimal
        
        ''' <summary>
        ''' Folio here is independent of clsEstadistica.Folio and clsResultado.Folio; nothing copies
        ''' one into another.
        ''' </summary>
        Private folioField As Integer
        
        Public Property Factura() As String
            Get
                Return Me.facturaField
            End Get
            Set
                Me.facturaField = value
            End Set
        End Property
        
        Public Property IDProducto() As Integer
            Get
                Return Me.iDProductoField
            End Get
            Set
                Me.iDProductoField = value
            End Set
        End Property
        
        Public Property Producto() As String
            Get
                Return Me.productoField
            End Get
            Set
                Me.productoField = value
            End Set
        End Property
        
        Public Property Litros() As Decimal
            Get
                Return Me.litrosField
            End Get
            Set
                Me.litrosField = value
            End Set
        End Property
        
        Public Property Turno() As Integer
            Get
                Return Me.turnoField
            End Get
            Set
                Me.turnoField = value
            End Set
        End Property
        
        Public Property Aumento() As Decimal
            Get
                Return Me.aumentoField
            End Get
            Set
                Me.aumentoField = value
            End Set
        End Property
        
        Public Property Diferencia() As Decimal
            Get
                Return Me.diferenciaField
            End Get
            Set
                Me.diferenciaField = value
            End Set
        End Property
        
        Public Property Folio() As Integer
            Get
                Return Me.folioField
            End Get
            Set
                Me.folioField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Aggregates one record: header values first, then arrays of line objects and two single
    ''' totals objects. Each array and each single object starts as Nothing; one left unset sends no
    ''' element, and a receiver must check for Nothing before using it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://galnodor.com/Estadistica")>  _
    Public Class clsEstadistica
        Inherits Object
        
        Private noEstacionField As Integer
        
        ''' <summary>
        ''' Kept beside the Date field Fecha; the two are not linked, so text in FechaStr is neither
        ''' parsed into Fecha nor checked against it.
        ''' </summary>
        Private fechaStrField As String
        
        Private folioField As Integer
        
        Private estacionField As String
        
        ''' <summary>
        ''' FechaVenta, FechaEnvio and Fecha are three independent Dates; each defaults to
        ''' Date.MinValue, which is written to XML when it was never set.
        ''' </summary>
        Private fechaVentaField As Date
        
        Private fechaEnvioField As Date
        
        Private comentariosField As String
        
        Private encargadoField As String
        
        Private fechaField As Date
        
        Private maquinaField As String
        
        ''' <summary>
        ''' Items are written as elements named clsCompras inside a Compras element, following the
        ''' element type's name; renaming the class changes the XML.
        ''' </summary>
        Private comprasField() As clsCompras
        
        Private ventasField() As clsVentas
        
        Private devolucionesField() As clsDevoluciones
        
        Private inventariosField() As clsInventarios
        
        Private totalizadoresField() As clsTotalizadores
        
        ''' <summary>
        ''' A single object rather than an array: one Unidades and Pesos pair per record, or Nothing
        ''' when not set.
        ''' </summary>
        Private aditivosField As clsAditivos
        
        Private lubricantesField As clsLubricantes
        
        Private recepcionesComprasField() As clsRecepcionesCompras
        
        ''' <summary>
        ''' Adjustments are keyed by the Integer clsAjuste.Producto, not by an IDProducto member
        ''' like the other line arrays, so matching them to Ventas or Inventarios entries means
        ''' comparing different property names.
        ''' </summary>
        Private ajustesField() As clsAjuste
        
        Public Property NoEstacion() As Integer
            Get
                Return Me.noEstacionField
            End Get
            Set
                Me.noEstacionField = value
            End Set
        End Property
        
        Public Property FechaStr() As String
            Get
                Return Me.fechaStrField
            End Get
            Set
                Me.fechaStrField = value
            End Set
        End Property
        
        Public Property Folio() As Integer
            Get
                Return Me.folioField
            End Get
            Set
                Me.folioField = value
            End Set
        End Property
        
        Public Property Estacion() As String
            Get
                Return Me.estacionField
            End Get
            Set
                Me.estacionField = value
            End Set
        End Property
        
        Public Property FechaVenta() As Date
            Get
                Return Me.fechaVentaField
            End Get
            Set
                Me.fechaVentaField = value
            End Set
        End Property
        
        Public Property FechaEnvio() As Date
            Get
                Return Me.fechaEnvioField
            End Get
            Set
                Me.fechaEnvioField = value
            End Set
        End Property
        
        Public Property Comentarios() As String
            Get
                Return Me.comentariosField
            End Get
            Set
                Me.comentariosField = value
            End Set
        End Property
        
        Public Property Encargado() As String
            Get
                Return Me.encargadoField
            End Get
            Set
                Me.encargadoField = value
            End Set
        End Property
        
        Public Property Fecha() As Date
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
        
        Public Property Maquina() As String
            Get
                Return Me.maquinaField
            End Get
            Set
                Me.maquinaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored array itself; adding an entry means building a new array and setting
        ''' it, since a VB array cannot grow in place.
        ''' </summary>
        Public Property Compras() As clsCompras()
            Get
                Return Me.comprasField
            End Get
            Set
                Me.comprasField = value
            End Set
        End Property
        
        Public Property Ventas() As clsVentas()
            Get
                Return Me.ventasField
            End Get
            Set
                Me.ventasField = value
            End Set
        End Property
        
        Public Property Devoluciones() As clsDevoluciones()
            Get
                Return Me.devolucionesField
            End Get
            Set
                Me.devolucionesField = value
            End Set
        End Property
        
        Public Property Inventarios() As clsInventarios()
            Get
                Return Me.inventariosField
            End Get
            Set
                Me.inventariosField = value
            End Set
        End Property
        
        Public Property Totalizadores() As clsTotalizadores()
            Get
                Return Me.totalizadoresField
            End Get
            Set
                Me.totalizadoresField = value
            End Set
        End Property
        
        ''' <summary>
        ''' May be Nothing even when the line arrays are filled, so reading Aditivos.Pesos without a
        ''' check throws NullReferenceException.
        ''' </summary>
        Public Property Aditivos() As clsAditivos
            Get
                Return Me.aditivosField
            End Get
            Set
                Me.aditivosField = value
            End Set
        End Property
        
        Public Property Lubricantes() As clsLubricantes
            Get
                Return Me.lubricantesField
            End Get
            Set
                Me.lubricantesField = value
            End Set
        End Property
        
        Public Property RecepcionesCompras() As clsRecepcionesCompras()
            Get
                Return Me.recepcionesComprasField
            End Get
            Set
                Me.recepcionesComprasField = value
            End Set
        End Property
        
        Public Property Ajustes() As clsAjuste()
            Get
                Return Me.ajustesField
            End Get
            Set
                Me.ajustesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The comparison of a clsAlerta. The numbers are the Tipo values of ObtenerTiposAlertas.
    ''' </summary>
    Public Enum TipoAlerta
        ''' <summary>
        ''' The values are written out explicitly, so reordering the members does not change them;
        ''' changing a number does, and breaks agreement with the Integer codes held in
        ''' clsAlerta.Tipo.
        ''' </summary>
        Igual = 1
        ''' <summary>
        ''' CType of 2 to TipoAlerta gives this member; the cast needs the code to be one of the
        ''' numbers listed here to get a name.
        ''' </summary>
        Mayor = 2
        Menor = 3
        ''' <summary>
        ''' A code of 0, the Integer default, maps to no member here, so Enum.IsDefined returns
        ''' False for it.
        ''' </summary>
        MayorIgual = 4
        ''' <summary>
        ''' This is the highest value: a Tipo of 6 cast to TipoAlerta still succeeds without error,
        ''' but ToString then returns "6" instead of a member name.
        ''' </summary>
        MenorIgual = 5
    End Enum
    
End Namespace
