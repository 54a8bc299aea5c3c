/*
 * Declares the managed view of a COM interface. It covers members named for elements, a drawing
 * surface's scale, font and colour members, file open and save, and batch changes given as paired
 * arrays. No member has a managed body. The runtime forwards each call to the native object behind
 * a runtime callable wrapper, marshaling strings as BSTRs, object parameters as VARIANTs, and
 * Elementos and Elemento values as interface pointers. Members that share a DispId, such as
 * get_ScaleHeight and set_ScaleHeight, are the read and write halves of one dispatch member.
 */
namespace SolvaNix
{
    /// <summary>
    /// ComImport with this Guid makes the runtime treat the type as an existing COM interface with
    /// that IID, so casting a COM object to it queries the object for the IID. The cast throws
    /// InvalidCastException when the object lacks the IID. No InterfaceType attribute is given, so
    /// the runtime treats the interface as dual. Early-bound calls then use vtable slots in
    /// declaration order, so reordering, inserting or removing a member shifts every later slot and
    /// calls the wrong native method.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("E465D6C2-9B03-4DE7-8459-078680C2FDFF")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    [global::System.Runtime.InteropServices.ComConversionLossAttribute()]
    public interface Esquema___v1
    {
        /// <summary>
        /// The getter and setter carry the same DispId as the property, so late-bound callers reach
        /// both through one dispatch member. The bool crosses as a VARIANT_BOOL in both directions.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1073938436)]
        bool bMostrarLineasOcultas { [global::System.Runtime.InteropServices.DispIdAttribute(1073938436)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1073938436)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        /// <summary>
        /// Read-write bool handled the same way as bMostrarLineasOcultas. The value lives in the
        /// native object, not in the wrapper, so each read and each write is a separate call into
        /// COM.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1073938446)]
        bool bHabidoCambios { [global::System.Runtime.InteropServices.DispIdAttribute(1073938446)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1073938446)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        /// <summary>
        /// The int argument is passed by value, so the native side cannot change the caller's
        /// variable. The int result comes back directly rather than as an HRESULT, and a failure
        /// HRESULT from the object surfaces in managed code as an exception, a COMException or a
        /// mapped exception type.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809368)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Seleccionar([global::System.Runtime.InteropServices.In()] int agfCodSig);
        
        /// <summary>
        /// Same signature as Seleccionar, but with its own DispId and the next vtable slot, so the
        /// two are distinct native methods. Swapping their declarations would make each name run
        /// the other's native code.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809369)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SeleccionarCentrarElemento([global::System.Runtime.InteropServices.In()] int agfCodSig);
        
        /// <summary>
        /// Takes no argument, so anything it acts on is chosen by state the native object already
        /// holds from earlier calls. The result is a 16-bit short.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809370)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short BorrarElemento();
        
        /// <summary>
        /// The string crosses as a BSTR in both directions. The runtime copies the BSTR returned by
        /// the getter into a managed string and frees it, and allocates a fresh BSTR for each set.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027095)]
        string NombreElemento { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.InteropServices.DispIdAttribute(1745027095)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027095)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        /// <summary>
        /// Read-write int whose getter and setter share one DispId. Each write goes straight to the
        /// native object, with no range check on the managed side.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027094)]
        int CodigoElemento { [global::System.Runtime.InteropServices.DispIdAttribute(1745027094)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027094)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        /// <summary>
        /// 16-bit value read and written through one DispId. An int outside short range needs an
        /// explicit cast, and an unchecked cast wraps, e.g. (short)40000 becomes 40000 - 65536 =
        /// -25536 before it reaches the object.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027093)]
        short NumeroPantallaElemento { [global::System.Runtime.InteropServices.DispIdAttribute(1745027093)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027093)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        /// <summary>
        /// Getter only, so an assignment from managed code will not compile; only the native object
        /// can change this value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027092)]
        short TipoElemento { [global::System.Runtime.InteropServices.DispIdAttribute(1745027092)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// No argument and no result, so its effect is only on state inside the native object. A
        /// failing HRESULT still surfaces as an exception.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809371)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AnulaAgregarElementos();
        
        /// <summary>
        /// Read half of the GetElementos dispatch member, declared as a plain method rather than a
        /// property. It shares DispId 1745027091 with set_GetElementos near the end of the
        /// interface. The returned interface pointer is wrapped in a runtime callable wrapper, and
        /// Marshal.ReleaseComObject on that wrapper invalidates every managed reference to it.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027091)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        Elementos get_GetElementos();
        
        /// <summary>
        /// No argument and no result. Its place between get_GetElementos and AjustarAVentana fixes
        /// its vtable slot, so it must stay there.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809372)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ResizeGrafo();
        
        /// <summary>
        /// All four parameters are optional by-ref VARIANTs, so the native side may both read and
        /// overwrite them. C# callers of a COM interface may leave out the ref keyword and the
        /// arguments themselves; an omitted argument is sent as Type.Missing and reaches the object
        /// as a missing VARIANT. If a variable holding a boxed 10f is passed for fLeft, it may hold
        /// a changed or retyped value after the call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809373)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AjustarAVentana([global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref object fLeft, [global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref object fTop, [global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref object fWidth, [global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref object fHeight);
        
        /// <summary>
        /// Read-write short through one DispId; values pass straight through with no managed
        /// validation.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027090)]
        short BorderStyle { [global::System.Runtime.InteropServices.DispIdAttribute(1745027090)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027090)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        /// <summary>
        /// Read-only colour typed as uint because the OLE_COLOR alias is a 32-bit unsigned value;
        /// the ComAliasName attributes only record that alias and do not change marshaling. In the
        /// OLE_COLOR layout the low three bytes are red, green and blue, starting from the low
        /// byte, so 0x000000FF is pure red. A high byte of 0x80 marks a system colour index instead
        /// of an RGB triple.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027089)]
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BackColor { [return: global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] [global::System.Runtime.InteropServices.DispIdAttribute(1745027089)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Read-only uint in the same OLE_COLOR form as BackColor. ColorTranslator.FromOle turns it
        /// into a System.Drawing.Color and handles both the RGB and the system-colour forms.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027088)]
        [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint ForeColor { [return: global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] [global::System.Runtime.InteropServices.DispIdAttribute(1745027088)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Read-only value returned as a plain int, not as an IntPtr or SafeHandle, so no managed
        /// code tracks or frees whatever it refers to.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027087)]
        int hdc { [global::System.Runtime.InteropServices.DispIdAttribute(1745027087)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Getter-only stdole StdPicture marshaled as an interface pointer. Each read hands back a
        /// wrapper for whatever picture object the native side returns at that moment.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027086)]
        stdole.StdPicture Picture { [return: global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [global::System.Runtime.InteropServices.DispIdAttribute(1745027086)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// ScaleLeft, ScaleTop and ScaleWidth are read-write floats with their own DispIds.
        /// ScaleHeight is exposed only as the separate set_ScaleHeight and get_ScaleHeight methods
        /// below, so code that sets all four cannot use property syntax for the last one.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027085)]
        float ScaleLeft { [global::System.Runtime.InteropServices.DispIdAttribute(1745027085)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027085)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        /// <summary>
        /// Read-write float whose getter and setter share one DispId, like ScaleLeft.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027084)]
        float ScaleTop { [global::System.Runtime.InteropServices.DispIdAttribute(1745027084)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027084)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        /// <summary>
        /// Read-write float whose getter and setter share one DispId, like ScaleLeft.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027083)]
        float ScaleWidth { [global::System.Runtime.InteropServices.DispIdAttribute(1745027083)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027083)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        
        /// <summary>
        /// Write half of the ScaleHeight dispatch member, sharing DispId 1745027082 with
        /// get_ScaleHeight. The float goes by reference. With float h = 240f; set_ScaleHeight(ref
        /// h); the caller sees any value the native side writes back into h. If ref is omitted, a
        /// temporary is passed instead and any written-back value is lost.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027082)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_ScaleHeight([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref float p0);
        
        /// <summary>
        /// Read half of ScaleHeight. It is declared after its setter, and that order must be kept
        /// because each declaration takes the next vtable slot.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027082)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        float get_ScaleHeight();
        
        /// <summary>
        /// Read-write 16-bit value with one DispId for both accessors. An out-of-range int needs a
        /// cast and wraps the way it does for NumeroPantallaElemento.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027081)]
        short ScaleMode { [global::System.Runtime.InteropServices.DispIdAttribute(1745027081)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027081)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        /// <summary>
        /// Getter-only stdole StdFont marshaled as an interface pointer. FontBold through
        /// FontUnderline below are separate COM members, so reading Font and reading those
        /// properties are separate calls.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027080)]
        stdole.StdFont Font { [return: global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [global::System.Runtime.InteropServices.DispIdAttribute(1745027080)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// No arguments and no result; the call is forwarded unchanged and throws if the object
        /// returns a failure HRESULT.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809482)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Refresh();
        
        /// <summary>
        /// No arguments and no result; the call is handled like Refresh.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809483)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Cls();
        
        /// <summary>
        /// Four optional by-ref VARIANTs handled like those of AjustarAVentana. An omitted argument
        /// reaches the object as a missing VARIANT, and a passed variable may come back changed.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809484)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Scale_([global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref object x1, [global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref object y1, [global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref object x2, [global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref object y2);
        
        /// <summary>
        /// Width is passed by value. FromScale and ToScale are optional VARIANTs also passed by
        /// value, so an omitted one arrives as missing and the native side cannot change the
        /// caller's variables. For example, ScaleX(100f) sends 100 with both scale arguments
        /// missing and returns the float result directly.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809485)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        float ScaleX([global::System.Runtime.InteropServices.In()] float Width, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object FromScale, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ToScale);
        
        /// <summary>
        /// Counterpart of ScaleX, with Height in place of Width and its own DispId; the argument
        /// handling is the same.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809486)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        float ScaleY([global::System.Runtime.InteropServices.In()] float Height, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object FromScale, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ToScale);
        
        /// <summary>
        /// FontBold through FontUnderline are independent read-write members, each with its own
        /// DispId. Setting several of them makes one COM call per property.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027079)]
        bool FontBold { [global::System.Runtime.InteropServices.DispIdAttribute(1745027079)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027079)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027078)]
        bool FontItalic { [global::System.Runtime.InteropServices.DispIdAttribute(1745027078)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027078)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        /// <summary>
        /// BSTR marshaling in both directions, as for NombreElemento; a null managed string is sent
        /// as a null BSTR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027077)]
        string FontName { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] [global::System.Runtime.InteropServices.DispIdAttribute(1745027077)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027077)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        /// <summary>
        /// Read-write float through one DispId; fractional values are passed as they are.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027076)]
        float FontSize { [global::System.Runtime.InteropServices.DispIdAttribute(1745027076)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027076)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027075)]
        bool FontStrikethru { [global::System.Runtime.InteropServices.DispIdAttribute(1745027075)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027075)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        /// <summary>
        /// Read-write bool crossing as VARIANT_BOOL, like the other Font flags.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027074)]
        bool FontTransparent { [global::System.Runtime.InteropServices.DispIdAttribute(1745027074)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027074)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027073)]
        bool FontUnderline { [global::System.Runtime.InteropServices.DispIdAttribute(1745027073)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.InteropServices.DispIdAttribute(1745027073)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] set; }
        /// <summary>
        /// The file name goes by reference as a BSTR, so the native side may replace it. With ref
        /// on a string variable, the caller's variable holds the new text afterwards; if ref is
        /// omitted, a temporary receives it and the caller's variable is unchanged. A failure
        /// surfaces as an exception.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809495)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ArchivoAbrir([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string archNombre);
        
        /// <summary>
        /// Same by-ref BSTR handling as ArchivoAbrir, under the next DispId and vtable slot.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809496)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ArchivoGuardar([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string archNombre);
        
        /// <summary>
        /// Two int arrays passed by reference, so after the call aiCodSig and aiNums may refer to
        /// different array objects, or hold different contents, than before. This declaration does
        /// not require the two arrays to be the same length; whatever the native side expects of
        /// them is not enforced here. The bool result crosses as a VARIANT_BOOL.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809505)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool ModificaVarios_NumUser([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref int[] aiCodSig, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref int[] aiNums);
        
        /// <summary>
        /// Same by-ref pattern as ModificaVarios_NumUser, but with an int array and a string array.
        /// Each string element crosses as a BSTR inside the array.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809506)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool ModificaVarios_Nombres([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref int[] aiCodGIS, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref string[] asNoms);
        
        /// <summary>
        /// Returns a BSTR that is copied into a managed string. The two int arrays go by reference
        /// like those of ModificaVarios_NumUser. aBorraAnteriores is optional with a default of
        /// true, so a C# caller that leaves it out sends true; the caller must pass false
        /// explicitly to get the other behaviour.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809507)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string ModificaVarios_ConecSec([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref int[] aivOrigen, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref int[] aivDestino, [global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.DefaultParameterValue(true)] [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] ref bool aBorraAnteriores);
        
        /// <summary>
        /// Setter only: managed code can assign this BSTR, but code that reads it will not compile.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027072)]
        string textoStatBar { [global::System.Runtime.InteropServices.DispIdAttribute(1745027072)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] [param: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        /// <summary>
        /// Write-only property taking an Elementos interface pointer. Its DispId differs from the
        /// GetElementos pair, so it is a separate dispatch member from set_GetElementos.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027236)]
        Elementos SetElementos { [global::System.Runtime.InteropServices.DispIdAttribute(1745027236)] [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In()] [param: global::System.Runtime.InteropServices.Out()] [param: global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] set; }
        
        /// <summary>
        /// Write half of the GetElementos dispatch member, paired with get_GetElementos through
        /// DispId 1745027091 but placed near the end of the vtable. The Elementos reference goes by
        /// ref, so the caller's variable may point to a different wrapper after the call.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027091)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_GetElementos([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref Elementos p0);
        
        /// <summary>
        /// Passes an Elemento interface pointer by reference, so the caller's variable may be
        /// replaced. As the last member it holds the final vtable slot, and any member declared
        /// before it would shift that slot.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809634)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddElemento([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Out()] [global::System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref Elemento elem);
    }
}
