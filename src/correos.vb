' Maps one row of the correos entity set in calnoriaModel to an Entity Framework object, and
' records outgoing mail messages through GeneraRegistroCorreo. Each scalar setter wraps its
' assignment in ReportPropertyChanging and ReportPropertyChanged, so the owning context's change
' tracker sees every write. The three navigation properties read and write the alumnos,
' cuentascorreo and ficheros ends of their associations through the RelationshipManager.
' GeneraRegistroCorreo adds an optional attachment row and the message row to the given context,
' then saves both with one SaveChanges call.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsl5

''' <summary>
''' IsReference on the data contract makes the serializer keep object identity. The back-references
''' between correos and cuentascorreo are therefore written as references instead of being repeated.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="calnoriaModel", Name:="correos")>
<DataContractAttribute(IsReference:=True)>
Public Class correos
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields for the scalar properties below. Only _idcorreo is non-nullable; every other
    ''' Integer, DateTime and String field here may hold Nothing.
    ''' </summary>
    Private _idcorreo As Integer
    Private _idcuenta As Nullable(Of Integer)
    Private _Remitente As String
    Private _Destinatario As String
    Private _DireccionRespuesta As String
    Private _Asunto As String
    Private _Cuerpo As String
    Private _idFicheroAdjunto As Nullable(Of Integer)
    ''' <summary>
    ''' The Fecha fields are independent of one another. In this class, GeneraRegistroCorreo sets
    ''' only FechaCreacion, and nothing here keeps the dates in any order.
    ''' </summary>
    Private _FechaCreacion As Nullable(Of DateTime)
    Private _FechaEnvio As Nullable(Of DateTime)
    Private _FechaUltimoIntento As Nullable(Of DateTime)
    Private _FechaAnulacion As Nullable(Of DateTime)
    Private _FechaAvisoError As Nullable(Of DateTime)
    Private _Copia As String
    Private _CopiaOculta As String
    Private _idAlumno As Nullable(Of Integer)
    Private _Aplicacion As String
    Private _idAplicacion As Nullable(Of Integer)

    ''' <summary>
    ''' Factory that fills only the entity key; every other property stays Nothing until assigned.
    ''' The new object is not attached to any context until it is added to one.
    ''' </summary>
    Public Shared Function Createcorreos(idcorreo As Integer) As correos
        Dim correos As New correos
        correos.idcorreo = idcorreo
        Return correos
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idcorreo() As Integer
        Get
            Return _idcorreo
        End Get
        Set(value As Integer)
            ' Equal values skip the notifications entirely. The change tracker refuses a reported
            ' change to a key member of a tracked entity, so reassigning the same key must not
            ' reach ReportPropertyChanging.
            If (_idcorreo <> value) Then
                ReportPropertyChanging("idcorreo")
                _idcorreo = StructuralObject.SetValidValue(value, "idcorreo")
                ReportPropertyChanged("idcorreo")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idcuenta() As Nullable(Of Integer)
        Get
            Return _idcuenta
        End Get
        Set(value As Nullable(Of Integer))
            ' Unlike the key setter, non-key setters report a change even when the value is
            ' unchanged, so every assignment passes through the tracker's notifications.
            ReportPropertyChanging("idcuenta")
            _idcuenta = StructuralObject.SetValidValue(value, "idcuenta")
            ReportPropertyChanged("idcuenta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Remitente() As String
        Get
            Return _Remitente
        End Get
        Set(value As String)
            ReportPropertyChanging("Remitente")
            ' The True argument marks the column as nullable, so SetValidValue passes Nothing
            ' through instead of throwing for it.
            _Remitente = StructuralObject.SetValidValue(value, True, "Remitente")
            ReportPropertyChanged("Remitente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Destinatario() As String
        Get
            Return _Destinatario
        End Get
        Set(value As String)
            ReportPropertyChanging("Destinatario")
            _Destinatario = StructuralObject.SetValidValue(value, True, "Destinatario")
            ReportPropertyChanged("Destinatario")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DireccionRespuesta() As String
        Get
            Return _DireccionRespuesta
        End Get
        Set(value As String)
            ReportPropertyChanging("DireccionRespuesta")
            _DireccionRespuesta = StructuralObject.SetValidValue(value, True, "DireccionRespuesta")
            ReportPropertyChanged("DireccionRespuesta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Asunto() As String
        Get
            Return _Asunto
        End Get
        Set(value As String)
            ReportPropertyChanging("Asunto")
            _Asunto = StructuralObject.SetValidValue(value, True, "Asunto")
            ReportPropertyChanged("Asunto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Cuerpo() As String
        Get
            Return _Cuerpo
        End Get
        Set(value As String)
            ReportPropertyChanging("Cuerpo")
            _Cuerpo = StructuralObject.SetValidValue(value, True, "Cuerpo")
            ReportPropertyChanged("Cuerpo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroAdjunto() As Nullable(Of Integer)
        Get
            Return _idFicheroAdjunto
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroAdjunto")
            _idFicheroAdjunto = StructuralObject.SetValidValue(value, "idFicheroAdjunto")
            ReportPropertyChanged("idFicheroAdjunto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCreacion() As Nullable(Of DateTime)
        Get
            Return _FechaCreacion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaEnvio() As Nullable(Of DateTime)
        Get
            Return _FechaEnvio
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaEnvio")
            _FechaEnvio = StructuralObject.SetValidValue(value, "FechaEnvio")
            ReportPropertyChanged("FechaEnvio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaUltimoIntento() As Nullable(Of DateTime)
        Get
            Return _FechaUltimoIntento
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaUltimoIntento")
            _FechaUltimoIntento = StructuralObject.SetValidValue(value, "FechaUltimoIntento")
            ReportPropertyChanged("FechaUltimoIntento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAnulacion() As Nullable(Of DateTime)
        Get
            Return _FechaAnulacion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaAnulacion")
            _FechaAnulacion = StructuralObject.SetValidValue(value, "FechaAnulacion")
            ReportPropertyChanged("FechaAnulacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAvisoError() As Nullable(Of DateTime)
        Get
            Return _FechaAvisoError
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaAvisoError")
            _FechaAvisoError = StructuralObject.SetValidValue(value, "FechaAvisoError")
            ReportPropertyChanged("FechaAvisoError")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Copia() As String
        Get
            Return _Copia
        End Get
        Set(value As String)
            ReportPropertyChanging("Copia")
            _Copia = StructuralObject.SetValidValue(value, True, "Copia")
            ReportPropertyChanged("Copia")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CopiaOculta() As String
        Get
            Return _CopiaOculta
        End Get
        Set(value As String)
            ReportPropertyChanging("CopiaOculta")
            _CopiaOculta = StructuralObject.SetValidValue(value, True, "CopiaOculta")
            ReportPropertyChanged("CopiaOculta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAlumno() As Nullable(Of Integer)
        Get
            Return _idAlumno
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAlumno")
            _idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
            ReportPropertyChanged("idAlumno")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Aplicacion() As String
        Get
            Return _Aplicacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Aplicacion")
            _Aplicacion = StructuralObject.SetValidValue(value, True, "Aplicacion")
            ReportPropertyChanged("Aplicacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAplicacion() As Nullable(Of Integer)
        Get
            Return _idAplicacion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAplicacion")
            _idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            ReportPropertyChanged("idAplicacion")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "correos_alumnos", "alumnos")>
    Public Property alumnos() As alumnos
        Get
            ' Reads the related alumnos through the correos_alumnos association. Value is Nothing
            ' when nothing is related or the reference is not loaded, and assigning Nothing in the
            ' setter removes the link.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.correos_alumnos", "alumnos").Value
        End Get
        Set(value As alumnos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.correos_alumnos", "alumnos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property alumnosReference() As EntityReference(Of alumnos)
        Get
            ' Exposes the EntityReference itself so callers can load it or read its EntityKey. The
            ' setter ignores Nothing and otherwise passes the reference to
            ' InitializeRelatedReference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.correos_alumnos", "alumnos")
        End Get
        Set(value As EntityReference(Of alumnos))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnos)("calnoriaModel.correos_alumnos", "alumnos", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "correos_cuentas", "cuentascorreo")>
    Public Property cuentascorreo() As cuentascorreo
        Get
            ' Same pattern as alumnos, over the correos_cuentas association. The association and
            ' role strings must match the model exactly, or the RelationshipManager call fails.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("calnoriaModel.correos_cuentas", "cuentascorreo").Value
        End Get
        Set(value As cuentascorreo)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("calnoriaModel.correos_cuentas", "cuentascorreo").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property cuentascorreoReference() As EntityReference(Of cuentascorreo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("calnoriaModel.correos_cuentas", "cuentascorreo")
        End Get
        Set(value As EntityReference(Of cuentascorreo))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cuentascorreo)("calnoriaModel.correos_cuentas", "cuentascorreo", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "correos_ficheros", "ficheros")>
    Public Property ficheros() As ficheros
        Get
            ' GeneraRegistroCorreo sets this navigation rather than the idFicheroAdjunto scalar.
            ' This lets a newly added file, which has no key yet, be linked before saving.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.correos_ficheros", "ficheros").Value
        End Get
        Set(value As ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.correos_ficheros", "ficheros").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.correos_ficheros", "ficheros")
        End Get
        Set(value As EntityReference(Of ficheros))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("calnoriaModel.correos_ficheros", "ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Records one outgoing message for account cuenta in context bd and saves it at once. cuenta
    ''' must not be Nothing, because its Remitente and idCuenta are read. Empty strings, the
    ''' defaults for the optional text arguments, are stored as given. An attachment row is created
    ''' only when FicheroAdjunto is passed; NombreFicheroAdjunto alone has no effect. Any failure,
    ''' including the type lookup and SaveChanges, is written to debug output and rethrown to the
    ''' caller.
    ''' </summary>
    Friend Shared Sub GeneraRegistroCorreo(bd As calnoriaEntities, Asunto As String, Cuerpo As String, cuenta As cuentascorreo, Destinatario As String,
                                           Optional Copia As String = "", Optional CopiaOculta As String = "", Optional NombreFicheroAdjunto As String = "", Optional FicheroAdjunto As Byte() = Nothing, Optional a As alumnos = Nothing, Optional idRegistro As Integer = 0, Optional Aplicacion As String = "", Optional idAplicacion As Integer? = Nothing)
        Try
            ' Stays Nothing when no attachment bytes are passed, which leaves the message's
            ' ficheros link empty.
            Dim f As ficheros = Nothing
            If FicheroAdjunto IsNot Nothing Then
                ' Finds the attachment type by its enumeration code. First throws
                ' InvalidOperationException when no enumeraciones row has that code, so a missing
                ' row aborts the call before anything is added.
                Dim idtipo As Integer = (From en As enumeraciones In bd.enumeraciones Where en.Codigo = "TIPFIC.ADJUNTO" Select en.idEnumeracion).First
                f = New ficheros
                With f
                    .NombreFichero = NombreFicheroAdjunto
                    .Descripcion = ""
                    .Fichero = FicheroAdjunto
                    ' Fecha takes the local clock through Now, while the message's FechaCreacion
                    ' comes from bbdd.AhoraMysql(bd), so the two timestamps can differ.
                    .Fecha = Now
                    .idTipo = idtipo
                End With
                ' AddObject only marks the file for insert; nothing is written until SaveChanges.
                bd.ficheros.AddObject(f)
            End If
            ' DireccionRespuesta is copied from the account's Remitente, and the message's own
            ' Remitente is left Nothing. idcuenta is set as a plain scalar, while the attachment
            ' goes through the ficheros navigation so its generated key is resolved on save.
            Dim c As New correos With {.Asunto = Asunto, .Cuerpo = Cuerpo, .Destinatario = Destinatario,
                                       .Copia = Copia, .CopiaOculta = CopiaOculta, .DireccionRespuesta = cuenta.Remitente, .FechaCreacion = bbdd.AhoraMysql(bd), .ficheros = f,
                                       .idcuenta = cuenta.idCuenta, .Aplicacion = Aplicacion, .idAplicacion = idAplicacion}
            ' The explicit Nothing keeps idAlumno empty for messages not tied to a student row.
            ' Only the scalar is set here; the alumnos navigation is left untouched.
            c.idAlumno = Nothing
            If a IsNot Nothing Then c.idAlumno = a.idAlumno
            bd.correos.AddObject(c)

            ' Saves every pending change in bd, not just these rows, so earlier changes the caller
            ' made in the same context are committed together with the message.
            bd.SaveChanges()
        Catch ex As Exception
            ' Debug.Write calls are compiled only into builds with DEBUG defined. Throw without an
            ' argument rethrows the same exception and keeps its original stack trace.
            Debug.Write(ex.Message)
            Throw
        End Try
    End Sub

End Class
