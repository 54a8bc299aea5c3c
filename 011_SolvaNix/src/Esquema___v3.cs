/*
 * Declares, for .NET COM interop, the members of an existing COM object so that managed code can
 * call it through a runtime-callable wrapper. Nothing here has a managed body: every method and
 * accessor is marked InternalCall, and the runtime forwards each call to the COM object. No
 * InterfaceType attribute is given, so the interface is treated as dual. Callers reach a member
 * either through its vtable slot, which follows declaration order, or late-bound through IDispatch
 * by the DispId on it. Strings cross as BSTRs, optional and object values as VARIANTs, and element
 * objects as Elementos and Elemento interface pointers. Some COM properties appear as separate
 * get_ and set_ methods that share one DispId, and several properties expose only one accessor.
 */
namespace SolvaNix
{
    /// <summary>
    /// ComImport means no managed class implements this interface; instead, casting a COM object to
    /// it makes the runtime call QueryInterface with the Guid below as the IID. If that Guid is
    /// changed, the cast throws InvalidCastException. Because the interface is dual, the vtable
    /// order of every member below is part of the contract: inserting, removing or reordering a
    /// member shifts later slots and sends calls to the wrong COM method.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibType((short)16)]
    [System.Runtime.InteropServices.ComConversionLoss]
    [System.Runtime.InteropServices.Guid("E8B6930E-CA7B-42A8-BC7B-918B4AA4DD6A")]
    public interface Esquema___v3
    {
        /// <summary>
        /// Both accessors carry the property's DispId, so a late-bound get and set use the same
        /// dispatch id. In a COM interface a bool is marshaled as VARIANT_BOOL, a 16-bit value
        /// where -1 is true and 0 is false, and the runtime converts it to and from a managed bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1073938436)]
        bool bMostrarLineasOcultas { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1073938436)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1073938436)] [param: System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// Another read/write VARIANT_BOOL property. Its get and set occupy two consecutive vtable
        /// slots in this position.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1073938446)]
        bool bHabidoCambios { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1073938446)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1073938446)] [param: System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// The agfCodSig argument goes in by value as a 32-bit int. No PreserveSig attribute is
        /// present, so a failing HRESULT from the COM method is thrown as an exception, and the int
        /// seen here is the method's out-value, not the HRESULT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809368)]
        int Seleccionar([System.Runtime.InteropServices.In] int agfCodSig);

        /// <summary>
        /// Has the same signature shape as Seleccionar: one int passed in, an int returned, and a
        /// failing HRESULT surfaced as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809369)]
        int SeleccionarCentrarElemento([System.Runtime.InteropServices.In] int agfCodSig);

        /// <summary>
        /// Takes no arguments, so anything it acts on is chosen from the COM object's own state
        /// rather than from the call. It returns a 16-bit value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809370)]
        short BorrarElemento();

        /// <summary>
        /// Marshaled as a BSTR in both directions. Assigning null sends a null BSTR, and the getter
        /// returns a new managed string copied from the BSTR the object hands back.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027095)]
        string NombreElemento { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027095)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027095)] [param: System.Runtime.InteropServices.In] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// A read/write 32-bit int property. The getter's DispId sits next to those of the other
        /// element properties.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027094)]
        int CodigoElemento { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027094)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027094)] [param: System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// Typed as short, so only values from -32768 to 32767 can be assigned. A larger int has to
        /// be cast by the caller and would wrap.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027093)]
        short NumeroPantallaElemento { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027093)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027093)] [param: System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// Getter only: the COM type exposes no setter slot, so assigning TipoElemento does not
        /// compile.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027092)]
        short TipoElemento { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027092)] get; }

        /// <summary>
        /// Has no arguments and no return value. Like every member here, a failing HRESULT surfaces
        /// as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809371)]
        void AnulaAgregarElementos();

        /// <summary>
        /// Declared as a SpecialName method rather than a C# property because its setter,
        /// set_GetElementos, shares DispId 1745027091 but sits much later in the vtable. Folding
        /// the two into one property would move the setter's slot and shift every member between
        /// them. The return value is an interface pointer wrapped as Elementos, or null when the
        /// object returns a null pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispId(1745027091)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        Elementos get_GetElementos();

        /// <summary>
        /// A parameterless call dispatched to the COM object. The managed side supplies no
        /// arguments and expects no result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809372)]
        void ResizeGrafo();

        /// <summary>
        /// Each argument is an optional VARIANT passed by reference, so the COM object may
        /// overwrite it and the caller's variable holds the new value afterward. To leave one out,
        /// pass a variable holding System.Reflection.Missing.Value. For example, pass fLeft and
        /// fTop as 0f and fWidth and fHeight as Missing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809373)]
        void AjustarAVentana([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object fLeft, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object fTop, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object fWidth, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object fHeight);

        /// <summary>
        /// A 16-bit read/write property that crosses as a short.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027090)]
        short BorderStyle { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027090)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027090)] [param: System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// OLE_COLOR travels as a 32-bit unsigned value. ComAliasName only records the COM alias
        /// and does not change the bits. The property is read-only.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027089)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint BackColor { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027089)] [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; }

        /// <summary>
        /// Read-only like BackColor, with the same 32-bit OLE_COLOR encoding.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027088)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint ForeColor { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027088)] [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; }

        /// <summary>
        /// Read-only, with the value returned as a 32-bit int.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027087)]
        int hdc { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027087)] get; }

        /// <summary>
        /// Read-only; it returns an interface pointer wrapped in the stdole StdPicture type, so
        /// callers need a reference to the stdole interop assembly.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027086)]
        stdole.StdPicture Picture { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027086)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }

        /// <summary>
        /// A read/write float property. ScaleTop and ScaleWidth below follow the same pattern, with
        /// an ordinary setter that takes its value by value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027085)]
        float ScaleLeft { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027085)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027085)] [param: System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// A read/write float property with the same accessor shape as ScaleLeft.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027084)]
        float ScaleTop { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027084)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027084)] [param: System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// A read/write float property with the same accessor shape as ScaleLeft.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027083)]
        float ScaleWidth { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027083)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027083)] [param: System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// Unlike ScaleLeft, ScaleTop and ScaleWidth, this setter receives its float by reference,
        /// which a C# property setter cannot express, so it is declared as a separate method. Call
        /// it as set_ScaleHeight(ref h); the COM side may also change h. The setter is declared
        /// before the getter, so its vtable slot comes first.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispId(1745027082)]
        void set_ScaleHeight([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref float p0);

        /// <summary>
        /// Shares DispId 1745027082 with set_ScaleHeight, so late binding treats the two as one COM
        /// property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispId(1745027082)]
        float get_ScaleHeight();

        /// <summary>
        /// A 16-bit read/write property.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027081)]
        short ScaleMode { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027081)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027081)] [param: System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// Read-only: it returns a stdole StdFont interface pointer. The Font* properties below
        /// give direct read/write access to individual attributes without going through this
        /// object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027080)]
        stdole.StdFont Font { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027080)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }

        /// <summary>
        /// A parameterless call with no result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809482)]
        void Refresh();

        /// <summary>
        /// A parameterless call with no result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809483)]
        void Cls();

        /// <summary>
        /// Takes four optional by-reference VARIANTs, like AjustarAVentana. Omit an argument by
        /// passing a variable holding Missing.Value. After the call, each variable may hold a value
        /// written back by the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809484)]
        void Scale_([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object x1, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object y1, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object x2, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object y2);

        /// <summary>
        /// Width is sent by value as a float. FromScale and ToScale are optional by-value VARIANTs,
        /// so passing Type.Missing for either leaves it out. The converted result comes back as a
        /// float.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809485)]
        float ScaleX([System.Runtime.InteropServices.In] float Width, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object FromScale, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ToScale);

        /// <summary>
        /// Has the same argument shape as ScaleX, but takes a Height value in place of Width.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809486)]
        float ScaleY([System.Runtime.InteropServices.In] float Height, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object FromScale, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ToScale);

        /// <summary>
        /// Each Font* bool property here is marshaled as VARIANT_BOOL, like the other bool
        /// properties.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027079)]
        bool FontBold { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027079)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027079)] [param: System.Runtime.InteropServices.In] set; }

        [System.Runtime.InteropServices.DispId(1745027078)]
        bool FontItalic { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027078)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027078)] [param: System.Runtime.InteropServices.In] set; }

        [System.Runtime.InteropServices.DispId(1745027077)]
        string FontName { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027077)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027077)] [param: System.Runtime.InteropServices.In] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// The only numeric Font* property: a read/write float.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027076)]
        float FontSize { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027076)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027076)] [param: System.Runtime.InteropServices.In] set; }

        [System.Runtime.InteropServices.DispId(1745027075)]
        bool FontStrikethru { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027075)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027075)] [param: System.Runtime.InteropServices.In] set; }

        [System.Runtime.InteropServices.DispId(1745027074)]
        bool FontTransparent { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027074)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027074)] [param: System.Runtime.InteropServices.In] set; }

        [System.Runtime.InteropServices.DispId(1745027073)]
        bool FontUnderline { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027073)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027073)] [param: System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// The file name is an in/out BSTR. A variable must be passed, and after the call it holds
        /// whatever string the COM object wrote back, which may differ from the one sent.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809495)]
        void ArchivoAbrir([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string archNombre);

        /// <summary>
        /// Has the same in/out BSTR argument as ArchivoAbrir, so the caller's string may be
        /// replaced on return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809496)]
        void ArchivoGuardar([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string archNombre);

        /// <summary>
        /// Arrays in a COM interface are marshaled as SAFEARRAYs by default. Both are passed by
        /// reference, so the object can hand back different arrays in either variable. The bool
        /// result crosses as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809505)]
        bool ModificaVarios_NumUser([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int[] aiCodSig, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int[] aiNums);

        /// <summary>
        /// The int array and the string array both go as SAFEARRAYs, with the strings as BSTR
        /// elements. Both are by reference and may be replaced on return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809506)]
        bool ModificaVarios_Nombres([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int[] aiCodGIS, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref string[] asNoms);

        /// <summary>
        /// Takes two int SAFEARRAYs by reference and returns a BSTR as a managed string.
        /// aBorraAnteriores is optional, and DefaultParameterValue records true as the value used
        /// when a caller omits it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809507)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string ModificaVarios_ConecSec([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int[] aivOrigen, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int[] aivDestino, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValue(true)] ref bool aBorraAnteriores);

        /// <summary>
        /// Setter only: the COM type has no getter slot, so reading textoStatBar does not compile.
        /// The value is sent as a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027072)]
        string textoStatBar { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispId(1745027072)] [param: System.Runtime.InteropServices.In] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// A write-only property with its own DispId and no matching getter. The Elementos
        /// interface pointer is passed by reference, so the caller's variable may be replaced.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispId(1745027236)]
        void set_SetElementos([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref Elementos p0);

        /// <summary>
        /// This is the setter half of get_GetElementos, sharing its DispId. It occupies this later
        /// vtable slot and has to stay here for the slots before and after it to line up.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispId(1745027091)]
        void set_GetElementos([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref Elementos p0);

        /// <summary>
        /// The Elemento is passed as an interface pointer by reference, so after the call the
        /// caller's variable may point to a different object supplied by the COM side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1610809634)]
        void AddElemento([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref Elemento elem);
    }
}
