namespace SolvaNix {
    using System;
    using System.Runtime.InteropServices;

    // Tipos de interoperabilidad que la biblioteca de tipos del control del esquema declara y que
    // faltaban en esta carpeta: los objetos elemento y colección de elementos, la interfaz de origen
    // de eventos, sus delegados y el receptor (sink) al que el proveedor de eventos se suscribe.

    /// <summary>Elemento del esquema que el control recibe en AddElemento.</summary>
    [ComImport()]
    [Guid("5E1C6A2B-6F0D-4C39-9B1E-2A1F0C7D3E01")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface Elemento {
    }

    /// <summary>Colección de elementos del esquema (GetElementos/SetElementos).</summary>
    [ComImport()]
    [Guid("5E1C6A2B-6F0D-4C39-9B1E-2A1F0C7D3E02")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface Elementos {
    }

    /// <summary>Interfaz de eventos del control: el proveedor la implementa con pares add_/remove_.</summary>
    public interface __Esquema_Event {
    }

    public delegate void __Esquema_ClickEventHandler();
    public delegate void __Esquema_DblClickEventHandler();
    public delegate void __Esquema_KeyDownEventHandler(ref short KeyCode, short Shift);
    public delegate void __Esquema_KeyPressEventHandler(ref short KeyAscii);
    public delegate void __Esquema_KeyUpEventHandler(ref short KeyCode, short Shift);
    public delegate void __Esquema_MouseDownEventHandler(short Button, short Shift, float X, float Y);
    public delegate void __Esquema_MouseMoveEventHandler(short Button, short Shift, float X, float Y);
    public delegate void __Esquema_MouseUpEventHandler(short Button, short Shift, float X, float Y);
    public delegate void __Esquema_PeticionBorradoEventHandler(ref int Codigo);
    public delegate void __Esquema_ElementoSeleccionadoEventHandler(ref int Codigo);
    public delegate void __Esquema_ElementoMovidoEventHandler(ref int Codigo);
    public delegate void __Esquema_ElementoModificadoEventHandler(ref int Codigo);
    public delegate void __Esquema_EditarElementoEventHandler(ref int Codigo);
    public delegate void __Esquema_CreacionNuevoElementoEventHandler(ref short Tipo);
    public delegate void __Esquema_AdjuntarVerEventHandler(ref int Codigo);
    public delegate void __Esquema_AdjuntarArchivoEventHandler(ref int Codigo);

    /// <summary>Receptor de un evento: guarda la cookie de Advise y el delegado suscrito.</summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __Esquema_SinkHelper {
        public int m_dwCookie;
        public __Esquema_ClickEventHandler m_ClickDelegate;
        public __Esquema_DblClickEventHandler m_DblClickDelegate;
        public __Esquema_KeyDownEventHandler m_KeyDownDelegate;
        public __Esquema_KeyPressEventHandler m_KeyPressDelegate;
        public __Esquema_KeyUpEventHandler m_KeyUpDelegate;
        public __Esquema_MouseDownEventHandler m_MouseDownDelegate;
        public __Esquema_MouseMoveEventHandler m_MouseMoveDelegate;
        public __Esquema_MouseUpEventHandler m_MouseUpDelegate;
        public __Esquema_PeticionBorradoEventHandler m_PeticionBorradoDelegate;
        public __Esquema_ElementoSeleccionadoEventHandler m_ElementoSeleccionadoDelegate;
        public __Esquema_ElementoMovidoEventHandler m_ElementoMovidoDelegate;
        public __Esquema_ElementoModificadoEventHandler m_ElementoModificadoDelegate;
        public __Esquema_EditarElementoEventHandler m_EditarElementoDelegate;
        public __Esquema_CreacionNuevoElementoEventHandler m_CreacionNuevoElementoDelegate;
        public __Esquema_AdjuntarVerEventHandler m_AdjuntarVerDelegate;
        public __Esquema_AdjuntarArchivoEventHandler m_AdjuntarArchivoDelegate;
    }

    internal sealed partial class __Esquema_EventProvider {
        /// <summary>
        /// Lo llama Dispose: da de baja todos los receptores y suelta el punto de conexión.
        /// </summary>
#pragma warning disable 465
        private void Finalize() {
#pragma warning restore 465
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint != null) {
                    foreach (__Esquema_SinkHelper eventSink in m_aEventSinkHelpers) {
                        m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
