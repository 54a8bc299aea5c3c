/*
 * Declares a COM interface through which managed code drives a component implemented outside .NET.
 * No member has a managed body, and the runtime forwards each call to the COM object behind the
 * reference. The members cover element selection and editing by code, reading and replacing the
 * element collection, drawing-surface scale and font settings, file open and save, and bulk
 * updates that take arrays. Strings cross as BSTRs, optional arguments as VARIANTs typed object,
 * and element objects as interface pointers typed Elementos and Elemento.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using stdole;


namespace SolvaNix
{
    /// <summary>
    /// ComImport with this Guid means a cast to this interface makes the runtime call
    /// QueryInterface with that IID, so the Guid must match the component's interface exactly. With
    /// no InterfaceType attribute the interface is treated as dual, and early-bound calls use
    /// vtable slots assigned in declaration order. Inserting, removing or reordering members,
    /// including moving a getter relative to its setter, shifts every later slot and sends calls to
    /// the wrong native method.
    /// </summary>
    [Guid("3E465906-A254-4C46-BE19-642A7ECF60AB")]
    [ComImport]
    [TypeLibType(16)]
    [ComConversionLoss]
    public interface Esquema___v2
    {
        /// <summary>
        /// The getter and setter share one DispId, which is how COM pairs them as a single property
        /// for late-bound callers.
        /// </summary>
        [DispId(1073938436)]
        bool bMostrarLineasOcultas
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1073938436)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1073938436)]
            [param: In]
            set;
        }

        [DispId(1073938446)]
        bool bHabidoCambios
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1073938446)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1073938446)]
            [param: In]
            set;
        }

        /// <summary>
        /// The signature has no PreserveSig, so a failing HRESULT from the component surfaces as a
        /// COMException. The int returned here is the component's own result value and is passed
        /// through unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809368)]
        int Seleccionar([In] int agfCodSig);

        /// <summary>
        /// Same argument shape as Seleccionar, but a separate DispId and vtable slot, so the two
        /// are distinct native methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809369)]
        int SeleccionarCentrarElemento([In] int agfCodSig);

        /// <summary>
        /// Returns a 16-bit short, so results outside -32768..32767 cannot be represented on either
        /// side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809370)]
        short BorrarElemento();

        /// <summary>
        /// The setter converts the managed string into a newly allocated BSTR for the call. The
        /// getter copies the returned BSTR into a managed string, and the marshaller frees the
        /// BSTR.
        /// </summary>
        [DispId(1745027095)]
        string NombreElemento
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(1745027095)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027095)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(1745027094)]
        int CodigoElemento
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027094)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027094)]
            [param: In]
            set;
        }

        [DispId(1745027093)]
        short NumeroPantallaElemento
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027093)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027093)]
            [param: In]
            set;
        }

        /// <summary>
        /// Read-only: the property declares no setter, so assigning it from C# does not compile.
        /// </summary>
        [DispId(1745027092)]
        short TipoElemento
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027092)]
            get;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809371)]
        void AnulaAgregarElementos();

        /// <summary>
        /// The collection's getter is written as a SpecialName method rather than a C# property
        /// because its matching setter, set_GetElementos, takes the value by ref, which a property
        /// setter cannot express. Both share DispId 1745027091.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1745027091)]
        Elementos get_GetElementos();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809372)]
        void ResizeGrafo();

        /// <summary>
        /// C# lets callers of COM methods leave out optional object parameters; an omitted one is
        /// sent as Type.Missing. Because each parameter is In/Out, the component may write back
        /// into any variable the caller did pass.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809373)]
        void AjustarAVentana(
            [Optional][MarshalAs(UnmanagedType.Struct)][In][Out] ref object fLeft,
            [Optional][MarshalAs(UnmanagedType.Struct)][In][Out] ref object fTop,
            [Optional][MarshalAs(UnmanagedType.Struct)][In][Out] ref object fWidth,
            [Optional][MarshalAs(UnmanagedType.Struct)][In][Out] ref object fHeight);

        [DispId(1745027090)]
        short BorderStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027090)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027090)]
            [param: In]
            set;
        }

        /// <summary>
        /// Both colours are read-only here and come back as raw OLE_COLOR values in a uint, not as
        /// System.Drawing.Color. ColorTranslator.FromOle takes an int, so an unchecked cast is
        /// needed first.
        /// </summary>
        [DispId(1745027089)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            [DispId(1745027089)]
            get;
        }

        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(1745027088)]
        uint ForeColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            [DispId(1745027088)]
            get;
        }

        [DispId(1745027087)]
        int hdc
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027087)]
            get;
        }

        [DispId(1745027086)]
        StdPicture Picture
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(1745027086)]
            get;
        }

        /// <summary>
        /// ScaleLeft, ScaleTop and ScaleWidth are ordinary float properties; ScaleHeight below is
        /// declared differently.
        /// </summary>
        [DispId(1745027085)]
        float ScaleLeft
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027085)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027085)]
            [param: In]
            set;
        }

        [DispId(1745027084)]
        float ScaleTop
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027084)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027084)]
            [param: In]
            set;
        }

        [DispId(1745027083)]
        float ScaleWidth
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027083)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027083)]
            [param: In]
            set;
        }

        /// <summary>
        /// ScaleHeight is split into two SpecialName methods because its put accessor takes the
        /// value by ref, so callers must pass a float variable that the component may modify. The
        /// setter is declared before the getter, and that order fixes their slots, so keep it.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027082)]
        void set_ScaleHeight([In][Out] ref float p0);

        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027082)]
        float get_ScaleHeight();

        [DispId(1745027081)]
        short ScaleMode
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027081)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027081)]
            [param: In]
            set;
        }

        [DispId(1745027080)]
        StdFont Font
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(1745027080)]
            get;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809482)]
        void Refresh();

        [DispId(1610809483)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Cls();

        /// <summary>
        /// Same optional In/Out VARIANT pattern as AjustarAVentana: any argument can be omitted,
        /// and passed variables may be rewritten.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809484)]
        void Scale_(
            [Optional][MarshalAs(UnmanagedType.Struct)][In][Out] ref object x1,
            [Optional][In][Out][MarshalAs(UnmanagedType.Struct)] ref object y1,
            [Optional][In][Out][MarshalAs(UnmanagedType.Struct)] ref object x2,
            [Optional][In][Out][MarshalAs(UnmanagedType.Struct)] ref object y2);

        /// <summary>
        /// These optional parameters are by value, so omitted ones are sent as missing and nothing
        /// is written back to the caller.
        /// </summary>
        [DispId(1610809485)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        float ScaleX(
            [In] float Width,
            [Optional][MarshalAs(UnmanagedType.Struct)][In] object FromScale,
            [Optional][In][MarshalAs(UnmanagedType.Struct)] object ToScale);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809486)]
        float ScaleY(
            [In] float Height,
            [Optional][MarshalAs(UnmanagedType.Struct)][In] object FromScale,
            [Optional][MarshalAs(UnmanagedType.Struct)][In] object ToScale);

        [DispId(1745027079)]
        bool FontBold
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027079)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027079)]
            [param: In]
            set;
        }

        [DispId(1745027078)]
        bool FontItalic
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027078)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027078)]
            [param: In]
            set;
        }

        [DispId(1745027077)]
        string FontName
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(1745027077)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027077)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(1745027076)]
        float FontSize
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027076)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027076)]
            [param: In]
            set;
        }

        [DispId(1745027075)]
        bool FontStrikethru
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027075)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027075)]
            [param: In]
            set;
        }

        [DispId(1745027074)]
        bool FontTransparent
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027074)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027074)]
            [param: In]
            set;
        }

        [DispId(1745027073)]
        bool FontUnderline
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027073)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027073)]
            [param: In]
            set;
        }

        /// <summary>
        /// The file name goes by ref as a BSTR, so a variable is required rather than a literal.
        /// After the call, that variable may hold a string written by the component.
        /// </summary>
        [DispId(1610809495)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ArchivoAbrir([MarshalAs(UnmanagedType.BStr)][In][Out] ref string archNombre);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809496)]
        void ArchivoGuardar([MarshalAs(UnmanagedType.BStr)][In][Out] ref string archNombre);

        /// <summary>
        /// Both arrays cross as SAFEARRAYs by ref, the default array marshalling for COM interface
        /// methods. The component can therefore replace either array, so read them again after the
        /// call rather than keeping earlier references.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809505)]
        bool ModificaVarios_NumUser([In][Out] ref int[] aiCodSig, [In][Out] ref int[] aiNums);

        /// <summary>
        /// Same pattern with a string array, whose elements are marshalled as BSTRs inside the
        /// SAFEARRAY.
        /// </summary>
        [DispId(1610809506)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool ModificaVarios_Nombres([In][Out] ref int[] aiCodGIS, [In][Out] ref string[] asNoms);

        /// <summary>
        /// DefaultParameterValue(true) makes an omitted aBorraAnteriores behave as if true were
        /// passed, so pass false explicitly to change that. The returned BSTR is copied into a
        /// managed string.
        /// </summary>
        [DispId(1610809507)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        string ModificaVarios_ConecSec(
            [In][Out] ref int[] aivOrigen,
            [In][Out] ref int[] aivDestino,
            [Optional][DefaultParameterValue(true)][In][Out] ref bool aBorraAnteriores);

        /// <summary>
        /// Write-only: there is no getter, so reading this property from C# does not compile.
        /// </summary>
        [DispId(1745027072)]
        string textoStatBar
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027072)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// A put-only accessor with its own DispId, separate from the GetElementos pair. Like that
        /// pair, it is a method because the value goes by ref, so callers must pass an Elementos
        /// variable.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027236)]
        void set_SetElementos([In][Out][MarshalAs(UnmanagedType.Interface)] ref Elementos p0);

        /// <summary>
        /// The put half of the GetElementos property. Sharing DispId 1745027091 with
        /// get_GetElementos is what ties the two together for late binding.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745027091)]
        void set_GetElementos([In][Out][MarshalAs(UnmanagedType.Interface)] ref Elementos p0);

        /// <summary>
        /// The element goes by ref as an interface pointer, so when the call returns the component
        /// may have replaced the caller's reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809634)]
        void AddElemento([In][Out][MarshalAs(UnmanagedType.Interface)] ref Elemento elem);
    }
}
