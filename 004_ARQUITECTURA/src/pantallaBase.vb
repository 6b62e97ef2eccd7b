''' <summary>
''' Runs loading and saving through events: ARQ_RecogerDatos handlers fill the entity, the assigned
''' business object loads or updates it, and ARQ_MostrarDatos and ARQ_ActualizaEstadoControles let
''' handlers show results and refresh controls. Both negocio and entidad must be set before either
''' action runs.
''' </summary>
Public Class pantallaBase
    Private mId As Integer = 0

    Private mNegocio As claseBase
    Private mEntidad As entidadBase

    Public Const LIMPIAR_ORIGEN_INICIAL As String = "INICIO"

    Public Enum tipoActividad
        buscar_Datos
        grabar
    End Enum

    Public Event ARQ_ActualizaEstadoControles()
    Public Event ARQ_LimpiarPantalla(ByVal origen As String)
    Public Event ARQ_MostrarDatos(ByVal eDs As DataSet)
    Public Event ARQ_RecogerDatos(ByVal eActividad As tipoActividad)

    Public Sub ART_buscarDatos()
        Dim ds As DataSet
        RaiseEvent ARQ_RecogerDatos(tipoActividad.buscar_Datos)
        ds = mNegocio.load(mEntidad)
        ' Data is shown only when the load marked the entity as found, while control state is
        ' refreshed in both cases.
        If mEntidad.registroEncontrado Then
            RaiseEvent ARQ_MostrarDatos(ds)
        End If
        RaiseEvent ARQ_ActualizaEstadoControles()
    End Sub

    Public Sub ART_Actualizar()
        RaiseEvent ARQ_RecogerDatos(tipoActividad.grabar)
        mNegocio.actualiza(mEntidad)
        RaiseEvent ARQ_ActualizaEstadoControles()
    End Sub

    Public Property entidad() As entidadBase
        Set(ByVal value As entidadBase)
            mEntidad = value
        End Set
        Get
            entidad = mEntidad
        End Get
    End Property

    Public Property negocio() As claseBase
        Set(ByVal value As claseBase)
            mNegocio = value
        End Set
        Get
            negocio = mNegocio
        End Get
    End Property

    Private Sub pantallaBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Clears the screen with the INICIO origen before refreshing controls, and any
            ' exception goes to a message box instead of being rethrown.
            RaiseEvent ARQ_LimpiarPantalla(LIMPIAR_ORIGEN_INICIAL)
            RaiseEvent ARQ_ActualizaEstadoControles()
        Catch Err As Exception
            MsgBox(Err.Message)
        End Try

    End Sub
End Class
