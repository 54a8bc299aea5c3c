/*
 * Declares a COM interface that managed code uses to drive an external object holding a set of
 * elements. The interface covers selecting, deleting, naming and adding elements, reading the
 * element collection, opening and saving files, and batch edits passed as arrays. It also exposes
 * drawing-surface state: scale, colors, font, picture and a device context. No member has a
 * managed body, so every call goes through the runtime to the implementing COM object, and each
 * property's getter and setter share one DispId.
 */
namespace SolvaNix {
    using stdole;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid is the interface ID the runtime queries when a COM object is cast to this type, so
    /// casting an object that lacks it fails with InvalidCastException. With no InterfaceType
    /// attribute the interface is dual by default, so early-bound calls use vtable slots in
    /// declaration order, and reordering or inserting members would send calls to the wrong method.
    /// TypeLibType 16 is TypeLibTypeFlags.FHidden, and ComConversionLoss marks that some type
    /// library detail could not be expressed here.
    /// </summary>
    [Guid("C1FA5B9A-138F-41C6-A570-10F7FC049736")]
    [TypeLibType(((short)16))]
    [ComImport()]
    [ComConversionLoss()]
    public interface Esquema___v0 {
        /// <summary>
        /// A bool with no MarshalAs on a COM interface gets the default VARIANT_BOOL marshaling,
        /// the same as the explicitly marked FontBold.
        /// </summary>
        [DispId(1073938436)]
        bool bMostrarLineasOcultas {
            [DispId(1073938436)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            // [In] on the setter value means it is only sent to the object and never copied back.
            [param: In()]
            [DispId(1073938436)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        [DispId(1073938446)]
        bool bHabidoCambios {
            [DispId(1073938446)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [DispId(1073938446)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        /// <summary>
        /// Takes one Int32 code and returns an Int32 whose meaning is decided by the COM object,
        /// not by this declaration.
        /// </summary>
        [DispId(1610809368)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int Seleccionar([In()] int agfCodSig);
        
        /// <summary>
        /// Has the same signature as Seleccionar but its own DispId, so the two are separate entry
        /// points on the object.
        /// </summary>
        [DispId(1610809369)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SeleccionarCentrarElemento([In()] int agfCodSig);
        
        /// <summary>
        /// Takes no argument, so which element is removed depends entirely on state held inside the
        /// COM object.
        /// </summary>
        [DispId(1610809370)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short BorrarElemento();
        
        /// <summary>
        /// Marshaled as a BSTR in both directions, with the marshaler allocating and freeing the
        /// native string.
        /// </summary>
        [DispId(1745027095)]
        string NombreElemento {
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(1745027095)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            [DispId(1745027095)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        /// <summary>
        /// The explicit I4 keeps this a 32-bit signed value on both sides.
        /// </summary>
        [DispId(1745027094)]
        int CodigoElemento {
            [return: MarshalAs(UnmanagedType.I4)]
            [DispId(1745027094)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.I4)]
            [DispId(1745027094)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        /// <summary>
        /// Marshaled as a 16-bit I2, so values from an int need an explicit cast, and for example
        /// unchecked (short)40000 wraps to -25536.
        /// </summary>
        [DispId(1745027093)]
        short NumeroPantallaElemento {
            [return: MarshalAs(UnmanagedType.I2)]
            [DispId(1745027093)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.I2)]
            [DispId(1745027093)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        /// <summary>
        /// Has a getter only, so the type can be read here but not changed through this interface.
        /// </summary>
        [DispId(1745027092)]
        short TipoElemento {
            [return: MarshalAs(UnmanagedType.I2)]
            [DispId(1745027092)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Takes no arguments and returns nothing, so its effect is visible only through the
        /// object's later state.
        /// </summary>
        [DispId(1610809371)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AnulaAgregarElementos();
        
        /// <summary>
        /// Only the getter is declared as a property; the write side with the same DispId is the
        /// separate set_GetElementos method.
        /// </summary>
        [DispId(1745027091)]
        Elementos GetElementos {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(1745027091)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Takes no arguments and returns nothing; any size it uses comes from the object itself.
        /// </summary>
        [DispId(1610809372)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ResizeGrafo();
        
        /// <summary>
        /// Each of the four arguments is an optional VARIANT passed by reference. C# lets COM
        /// callers omit them, and each omitted one is sent as Type.Missing. Because they are ref,
        /// the object may write new values back into the caller's variables.
        /// </summary>
        [DispId(1610809373)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AjustarAVentana([In(), Out(), MarshalAs(UnmanagedType.Struct), Optional()] ref object fLeft, [In(), Out(), MarshalAs(UnmanagedType.Struct), Optional()] ref object fTop, [In(), Out(), MarshalAs(UnmanagedType.Struct), Optional()] ref object fWidth, [In(), Out(), MarshalAs(UnmanagedType.Struct), Optional()] ref object fHeight);
        
        /// <summary>
        /// A 16-bit setting, so the same I2 range limits as NumeroPantallaElemento apply.
        /// </summary>
        [DispId(1745027090)]
        short BorderStyle {
            [return: MarshalAs(UnmanagedType.I2)]
            [DispId(1745027090)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.I2)]
            [DispId(1745027090)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        /// <summary>
        /// An OLE_COLOR read as a raw uint, where for example 0x000000FF is pure red because the
        /// low byte holds red. Use ColorTranslator.FromOle to get a System.Drawing.Color.
        /// </summary>
        [DispId(1745027089)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor {
            [return: MarshalAs(UnmanagedType.U4)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            [DispId(1745027089)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Read-only and uses the same OLE_COLOR encoding as BackColor.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(1745027088)]
        uint ForeColor {
            [return: MarshalAs(UnmanagedType.U4)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            [DispId(1745027088)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// A device context handle returned as an Int32; wrap it with new IntPtr(value) before
        /// passing it to APIs that take a handle.
        /// </summary>
        [DispId(1745027087)]
        int hdc {
            [return: MarshalAs(UnmanagedType.I4)]
            [DispId(1745027087)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Returns an stdole StdPicture interface reference rather than a copied image.
        /// </summary>
        [DispId(1745027086)]
        StdPicture Picture {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(1745027086)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// ScaleLeft, ScaleTop and ScaleWidth are 32-bit floats (R4) that can each be read and set
        /// as ordinary properties.
        /// </summary>
        [DispId(1745027085)]
        float ScaleLeft {
            [return: MarshalAs(UnmanagedType.R4)]
            [DispId(1745027085)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.R4)]
            [DispId(1745027085)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        [DispId(1745027084)]
        float ScaleTop {
            [return: MarshalAs(UnmanagedType.R4)]
            [DispId(1745027084)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.R4)]
            [DispId(1745027084)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        [DispId(1745027083)]
        float ScaleWidth {
            [return: MarshalAs(UnmanagedType.R4)]
            [DispId(1745027083)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.R4)]
            [DispId(1745027083)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        /// <summary>
        /// ScaleHeight is not a C# property here, so it is set through this method. Because the
        /// value is ref, the caller must pass a variable, not a literal.
        /// </summary>
        [DispId(1745027082)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ScaleHeight([In(), Out(), MarshalAs(UnmanagedType.R4)] ref float RHS);
        
        /// <summary>
        /// Reads the same DispId as set_ScaleHeight, so the two together act as the ScaleHeight
        /// property.
        /// </summary>
        [DispId(1745027082)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.R4)]
        float get_ScaleHeight();
        
        /// <summary>
        /// Another 16-bit value, limited to the I2 range.
        /// </summary>
        [DispId(1745027081)]
        short ScaleMode {
            [return: MarshalAs(UnmanagedType.I2)]
            [DispId(1745027081)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.I2)]
            [DispId(1745027081)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        /// <summary>
        /// Returns an stdole StdFont interface; the separate Font* properties below read and set
        /// individual font attributes.
        /// </summary>
        [DispId(1745027080)]
        StdFont Font {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(1745027080)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Refresh and Cls take no arguments; their effect shows only in the object's drawing
        /// surface.
        /// </summary>
        [DispId(1610809482)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Refresh();
        
        [DispId(1610809483)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Cls();
        
        /// <summary>
        /// Four optional by-reference VARIANT coordinates. Any can be omitted and sent as
        /// Type.Missing, and the object may write values back into the caller's variables.
        /// </summary>
        [DispId(1610809484)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Scale_([In(), Out(), MarshalAs(UnmanagedType.Struct), Optional()] ref object x1, [In(), Out(), MarshalAs(UnmanagedType.Struct), Optional()] ref object y1, [In(), Out(), MarshalAs(UnmanagedType.Struct), Optional()] ref object x2, [In(), Out(), MarshalAs(UnmanagedType.Struct), Optional()] ref object y2);
        
        /// <summary>
        /// Width goes in as a float. FromScale and ToScale are optional VARIANTs passed by value,
        /// so unlike Scale_ the object cannot write back into them.
        /// </summary>
        [DispId(1610809485)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        float ScaleX([In()][MarshalAs(UnmanagedType.R4)] float Width, [In(), MarshalAs(UnmanagedType.Struct), Optional()] object FromScale, [In(), MarshalAs(UnmanagedType.Struct), Optional()] object ToScale);
        
        /// <summary>
        /// The vertical counterpart of ScaleX, with the same by-value optional scale arguments.
        /// </summary>
        [DispId(1610809486)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        float ScaleY([In()][MarshalAs(UnmanagedType.R4)] float Height, [In(), MarshalAs(UnmanagedType.Struct), Optional()] object FromScale, [In(), MarshalAs(UnmanagedType.Struct), Optional()] object ToScale);
        
        /// <summary>
        /// FontBold, FontItalic, FontStrikethru, FontTransparent and FontUnderline are explicitly
        /// marshaled as 16-bit VARIANT_BOOL values.
        /// </summary>
        [DispId(1745027079)]
        bool FontBold {
            [return: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(1745027079)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(1745027079)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        [DispId(1745027078)]
        bool FontItalic {
            [return: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(1745027078)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(1745027078)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        /// <summary>
        /// The font name crosses as a BSTR in both directions.
        /// </summary>
        [DispId(1745027077)]
        string FontName {
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(1745027077)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            [DispId(1745027077)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        /// <summary>
        /// The font size is a 32-bit float (R4).
        /// </summary>
        [DispId(1745027076)]
        float FontSize {
            [return: MarshalAs(UnmanagedType.R4)]
            [DispId(1745027076)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.R4)]
            [DispId(1745027076)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        [DispId(1745027075)]
        bool FontStrikethru {
            [return: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(1745027075)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(1745027075)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        [DispId(1745027074)]
        bool FontTransparent {
            [return: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(1745027074)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(1745027074)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        [DispId(1745027073)]
        bool FontUnderline {
            [return: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(1745027073)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            [DispId(1745027073)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        /// <summary>
        /// The file name is passed by reference as a BSTR, so after the call the caller's variable
        /// may hold a value changed by the object.
        /// </summary>
        [DispId(1610809495)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ArchivoAbrir([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string archNombre);
        
        /// <summary>
        /// Passes the file name the same way as ArchivoAbrir, so the caller's string may be changed
        /// too.
        /// </summary>
        [DispId(1610809496)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ArchivoGuardar([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string archNombre);
        
        /// <summary>
        /// Both arrays go by reference as SAFEARRAYs, so the object may replace either array. The
        /// bool result uses default VARIANT_BOOL marshaling.
        /// </summary>
        [DispId(1610809505)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ModificaVarios_NumUser([In(), Out()] ref int[] aiCodSig, [In(), Out()] ref int[] aiNums);
        
        /// <summary>
        /// The string array crosses as a SAFEARRAY of BSTRs alongside the int array, both by
        /// reference.
        /// </summary>
        [DispId(1610809506)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ModificaVarios_Nombres([In(), Out()] ref int[] aiCodGIS, [In(), Out()] ref string[] asNoms);
        
        /// <summary>
        /// The last argument is optional with a default of true, so omitting it sends true. The
        /// result comes back as a BSTR rather than a status flag.
        /// </summary>
        [DispId(1610809507)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ModificaVarios_ConecSec([In(), Out()] ref int[] aivOrigen, [In(), Out()] ref int[] aivDestino, [In(), Out()][DefaultParameterValue(true)][Optional()] ref bool aBorraAnteriores);
        
        /// <summary>
        /// Set-only, so C# code can write this text but cannot read it back.
        /// </summary>
        [DispId(1745027072)]
        string textoStatBar {
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            [DispId(1745027072)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        /// <summary>
        /// Has its own DispId and no matching getter in this interface, unlike set_GetElementos.
        /// </summary>
        [DispId(1745027236)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_SetElementos([In(), Out(), MarshalAs(UnmanagedType.Interface)] ref Elementos p0);
        
        /// <summary>
        /// Shares its DispId with GetElementos, which makes it the write side of that same
        /// property. The collection is passed by reference as an interface pointer.
        /// </summary>
        [DispId(1745027091)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_GetElementos([In(), Out(), MarshalAs(UnmanagedType.Interface)] ref Elementos p0);
        
        /// <summary>
        /// The element goes by reference as an interface pointer, so the caller's variable may
        /// point to a different object after the call.
        /// </summary>
        [DispId(1610809634)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddElemento([In(), Out(), MarshalAs(UnmanagedType.Interface)] ref Elemento elem);
    }
}
