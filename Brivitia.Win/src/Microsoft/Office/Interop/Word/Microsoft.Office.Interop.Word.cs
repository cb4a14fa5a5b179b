/*
 * Declares the small part of Word's COM automation model that the program calls: the Documents
 * collection, used to index or add documents, and the Windows collection, indexed to reach a
 * Window whose Selection text can be read or written, extended over the whole story, copied and
 * pasted. Each interface carries the GUID of Word's own interface and TypeIdentifier. The runtime
 * therefore treats it as equivalent to that COM type. Calls on these interfaces go straight to the
 * running Word object.
 */
namespace Microsoft.Office.Interop.Word {
    /// <summary>
    /// Because Documents is enumerable, a foreach loop walks the open documents through the COM
    /// enumerator.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("0002096C-0000-0000-C000-000000000046")]
    [global::System.Runtime.InteropServices.TypeIdentifierAttribute]
    public interface Documents : System.Collections.IEnumerable {
        /// <summary>
        /// Dispatch ID 0 makes this indexer the collection's default member; the key is marshaled
        /// as a VARIANT, so the caller decides what kind of value to pass as Index.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0)]
        Microsoft.Office.Interop.Word.Document this[[System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index] {
            // InternalCall means there is no managed body: the runtime forwards each call to the
            // Word object behind the interface.
            [System.Runtime.InteropServices.DispId(0)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        /// <summary>
        /// All four arguments are optional VARIANTs passed by reference; a caller that leaves one
        /// out passes a missing value, and Word applies its own default for it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(14)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        Microsoft.Office.Interop.Word.Document Add([System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Template, [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object NewTemplate, [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object DocumentType, [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Visible);
    }
    /// <summary>
    /// Text is both DispId 0 and the DefaultMember, so late-bound code that uses the selection as a
    /// plain value gets its text.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("00020975-0000-0000-C000-000000000046")]
    [System.Reflection.DefaultMember("Text")]
    [global::System.Runtime.InteropServices.TypeIdentifierAttribute]
    public interface Selection {
        /// <summary>
        /// The text crosses as a BSTR both ways, so reading returns the selected text and setting
        /// replaces the selected range with the new string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0)]
        string Text {
            [System.Runtime.InteropServices.DispId(0)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispId(0)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// Copy puts only what is currently selected on the clipboard, so the selection must be set
        /// first, for example with WholeStory.
        /// </summary>
        [System.Runtime.InteropServices.DispId(120)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Copy();
        /// <summary>
        /// Paste replaces the current selection with the clipboard contents; after WholeStory, that
        /// overwrites the entire story.
        /// </summary>
        [System.Runtime.InteropServices.DispId(121)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Paste();
        /// <summary>
        /// WholeStory extends the selection to the entire current story, the step that lets a later
        /// Copy or Text read take all of it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(524)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void WholeStory();
    }
    /// <summary>
    /// Window declares only its Selection and its Caption, with Caption as the default member under
    /// DispId 0.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("00020962-0000-0000-C000-000000000046")]
    [System.Reflection.DefaultMember("Caption")]
    [global::System.Runtime.InteropServices.TypeIdentifierAttribute]
    public interface Window {
        /// <summary>
        /// Each window has its own Selection, so text is reached through the window returned by the
        /// Windows indexer.
        /// </summary>
        [System.Runtime.InteropServices.DispId(4)]
        Microsoft.Office.Interop.Word.Selection Selection {
            [System.Runtime.InteropServices.DispId(4)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        /// <summary>
        /// Caption is the window's title text; it can be read and set, marshaled as a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0)]
        string Caption {
            [System.Runtime.InteropServices.DispId(0)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispId(0)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
    }
    /// <summary>
    /// Windows follows the same pattern as Documents: it is enumerable and has a default indexer
    /// keyed by a VARIANT that returns a Window.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("00020961-0000-0000-C000-000000000046")]
    [global::System.Runtime.InteropServices.TypeIdentifierAttribute]
    public interface Windows : System.Collections.IEnumerable {
        [System.Runtime.InteropServices.DispId(0)]
        Microsoft.Office.Interop.Word.Window this[[System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index] {
            [System.Runtime.InteropServices.DispId(0)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
    }
}
