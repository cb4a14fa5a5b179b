' Replaces the built-in English interface text of several Infragistics WinForms assemblies with
' Spanish by registering key and replacement pairs on each assembly's resource customizer. The
' Shared entry point builds an instance and calls Traducir, which writes to five customizers in
' turn: print preview, the shared core, the grid's Excel exporter, the grid's document exporter
' and the grid itself. The class has no fields, so every change lives in the library's own
' customizers and lasts for the rest of the process. Controls and dialogs read these strings when
' they build their text, so the call belongs in startup before any affected preview, grid or
' dialog is shown.
Imports Infragistics

''' <summary>
''' Stateless holder for the override table. An instance call and the Shared wrapper run the same
''' writes, so callers can use whichever fits the place they start from.
''' </summary>
Public Class TraductorInfragistics

    ''' <summary>
    ''' Entry point for startup code that has no instance to hand. Traducir is an instance method,
    ''' so a throwaway object is created only to call it, and nothing from that object is kept after
    ''' the call returns.
    ''' </summary>
    Public Shared Sub TraducirShared()
        Dim traductor As New TraductorInfragistics
        ' Running the translation more than once does no harm. Each SetCustomizedString call
        ' replaces the value stored for its key, so a second pass writes the same text again and
        ' the result is unchanged.
        traductor.Traducir()
    End Sub

    ''' <summary>
    ''' Writes every override in five consecutive blocks, one per customizer, separated by blank
    ''' lines. The order of the blocks does not matter because each customizer keeps its own key
    ''' table. What matters is that each key is written to the customizer of the assembly that looks
    ''' it up: the same key name set on a different customizer does not change the text of the first
    ''' assembly. To add a translation, put it in the block whose customizer owns the key.
    ''' </summary>
    Public Sub Traducir()
        ' The print-preview customizer is held in a local only to shorten the lines that follow.
        ' The later blocks reach their customizers through the full namespace path instead, which
        ' has the same effect.
        Dim Custom As Infragistics.Shared.ResourceCustomizer = Infragistics.Win.Printing.Resources.Customizer
        ' The first argument is the library's resource name and must match it exactly, because the
        ' library looks text up by that name. The second argument is the text shown in place of
        ' the built-in one. This key sets the caption of the preview dialog window itself, not a
        ' toolbar tool.
        Custom.SetCustomizedString("PrintPreview_DialogCaption", "Vista Preliminar")
        ' An ampersand in a caption marks the next letter as the keyboard access key and is not
        ' displayed. For example, "&Cerrar" is shown as Cerrar with the C underlined, and Alt+C
        ' activates it. The ampersand must stay directly before the letter that is meant to be the
        ' key.
        Custom.SetCustomizedString("PrintPreview_Tool_ClosePreview", "&Cerrar")
        ' Most tools come as a pair: a caption key and a matching key with the
        ' _AccessibleDescription suffix. The description is exposed to accessibility clients
        ' rather than drawn on the button, so changing one of the pair leaves the other as it was.
        Custom.SetCustomizedString("PrintPreview_Tool_ClosePreview_AccessibleDescription", "Cerrar el dialogo de vista preliminar")
        ' The continuous-scrolling tool has a short caption and a longer description. The
        ' description text explains the behaviour and is not shown on the button.
        Custom.SetCustomizedString("PrintPreview_Tool_Continuous", "Continuo")
        Custom.SetCustomizedString("PrintPreview_Tool_Continuous_AccessibleDescription", "Muestra las páginas de manera continua cuando se desplaza.")
        Custom.SetCustomizedString("PrintPreview_Tool_Current_Page", "Página actual")
        Custom.SetCustomizedString("PrintPreview_Tool_Current_Page_AccessibleDescription", "La página actual mostrada en la vista previa.")
        ' The ampersand before H makes H the access key for the dynamic zoom tool in its menu.
        Custom.SetCustomizedString("PrintPreview_Tool_Dynamic_Zoom_Tool", "&Herramienta de zoom dinámico")
        Custom.SetCustomizedString("PrintPreview_Tool_Dynamic_Zoom_Tool_AccessibleDescription", "Utilize el mouse para realizar acercar o alejar el zoom.")
        ' The enlarge and reduce thumbnail tools at this line and at 54 are separate keys. Keep
        ' their wording parallel so the pair reads as opposites in the menu.
        Custom.SetCustomizedString("PrintPreview_Tool_Enlarge_Page_Thumbnails", "Agrandar miniatura de página")
        Custom.SetCustomizedString("PrintPreview_Tool_Enlarge_Page_Thumbnails_AccessibleDescription", "Agranda miniatura de página.")
        Custom.SetCustomizedString("PrintPreview_Tool_Exit", "&Salir")
        Custom.SetCustomizedString("PrintPreview_Tool_Exit_AccessibleDescription", "Salir de la vista preliminar.")
        Custom.SetCustomizedString("PrintPreview_Tool_File", "&Archivo")
        Custom.SetCustomizedString("PrintPreview_Tool_File_AccessibleDescription", "Menú Archivo.")
        ' The four page-navigation tools (first, next, previous, last) at this line and at 34, 38
        ' and 48 each have their own caption and description pair, all set here.
        Custom.SetCustomizedString("PrintPreview_Tool_First_Page", "Primera página")
        Custom.SetCustomizedString("PrintPreview_Tool_First_Page_AccessibleDescription", "Muestra la primera página en la vista previa.")
        ' The caption of the go-to-page tool. Its description follows as a separate key.
        Custom.SetCustomizedString("PrintPreview_Tool_Go_To", "Ir a la página")
        Custom.SetCustomizedString("PrintPreview_Tool_Go_To_AccessibleDescription", "Ir a una página diferente en la vista previa.")
        ' The ampersand can appear in the middle of a caption. Here it sits before the M of
        ' "Manual", so M, not H, is the access key for this tool.
        Custom.SetCustomizedString("PrintPreview_Tool_Hand_Tool", "Herramienta &Manual")
        Custom.SetCustomizedString("PrintPreview_Tool_Hand_Tool_AccessibleDescription", "Permite realizar desplazamientos con el mouse en la pantalla de vista previa.")
        Custom.SetCustomizedString("PrintPreview_Tool_Last_Page", "Última página")
        Custom.SetCustomizedString("PrintPreview_Tool_Last_Page_AccessibleDescription", "Muestra la última página en la vista previa.")
        Custom.SetCustomizedString("PrintPreview_Tool_Margin_Width", "Ancho de márgenes")
        Custom.SetCustomizedString("PrintPreview_Tool_Margin_Width_AccessibleDescription", "Ampliar la página para que su margen más amplio se ajuste a la vista previa.")
        Custom.SetCustomizedString("PrintPreview_Tool_Next_Page", "Siguiente página")
        Custom.SetCustomizedString("PrintPreview_Tool_Next_Page_AccessibleDescription", "Muestra la siguiente página en la vista previa.")
        Custom.SetCustomizedString("PrintPreview_Tool_Next_View", "&Siguiente Vista")
        Custom.SetCustomizedString("PrintPreview_Tool_Next_View_AccessibleDescription", "Muestra la siguiente vista en la historico de vistas.")
        Custom.SetCustomizedString("PrintPreview_Tool_Page_Layout", "Formato de página")
        Custom.SetCustomizedString("PrintPreview_Tool_Page_Layout_AccessibleDescription", "Permite cambiar el formato de página de la vista previa.")
        ' The trailing "..." follows the usual convention for a command that opens a further
        ' dialog. The ampersand makes C the access key.
        Custom.SetCustomizedString("PrintPreview_Tool_Page_Setup", "&Configurar Página...")
        Custom.SetCustomizedString("PrintPreview_Tool_Page_Setup_AccessibleDescription", "Muestra la pantalla de Configurar Página.")
        Custom.SetCustomizedString("PrintPreview_Tool_Page_Width", "Ancho de página")
        Custom.SetCustomizedString("PrintPreview_Tool_Page_Width_AccessibleDescription", "Ajusta la página para que si ancho se ajuste al de la vista previa.")
        Custom.SetCustomizedString("PrintPreview_Tool_Previous_Page", "Anterior página")
        Custom.SetCustomizedString("PrintPreview_Tool_Previous_Page_AccessibleDescription", "Muestra la anterior página en la vista previa.")
        Custom.SetCustomizedString("PrintPreview_Tool_Previous_View", "&Anterior Vista")
        Custom.SetCustomizedString("PrintPreview_Tool_Previous_View_AccessibleDescription", "Muestra la anterior vista en la historico de vistas.")
        ' The Print tool caption. Its description on the next line is a separate key and does not
        ' follow a change to the caption.
        Custom.SetCustomizedString("PrintPreview_Tool_Print", "&Imprimir")
        Custom.SetCustomizedString("PrintPreview_Tool_Print_AccessibleDescription", "Imprimir el documento.")
        Custom.SetCustomizedString("PrintPreview_Tool_Reduce_Page_Thumbnails", "Achicar miniatura de página")
        Custom.SetCustomizedString("PrintPreview_Tool_Reduce_Page_Thumbnails_AccessibleDescription", "Achica miniatura de página")
        ' The caption and description for showing page numbers on thumbnails are set together.
        ' Only these two keys control that tool's text.
        Custom.SetCustomizedString("PrintPreview_Tool_Show_Page_Numbers", "Mostrar la página de la miniatura.")
        Custom.SetCustomizedString("PrintPreview_Tool_Show_Page_Numbers_AccessibleDescription", "Muestra el número de página de la minuatura.")
        ' The snapshot tool copies an image of the preview to the clipboard, as the description on
        ' the next line says. The ampersand makes C its access key.
        Custom.SetCustomizedString("PrintPreview_Tool_Snapshot_Tool", "&Copia área")
        Custom.SetCustomizedString("PrintPreview_Tool_Snapshot_Tool_AccessibleDescription", "Toma una imagen de la vista previa y la copia al portapapeles.")
        Custom.SetCustomizedString("PrintPreview_Tool_Thumbnails", "Miniaturas")
        Custom.SetCustomizedString("PrintPreview_Tool_Thumbnails_AccessibleDescription", "Muestra una miniatura de cada página.")
        Custom.SetCustomizedString("PrintPreview_Tool_Tools", "&Herramientas")
        Custom.SetCustomizedString("PrintPreview_Tool_Tools_AccessibleDescription", "Menú Herramientas.")
        Custom.SetCustomizedString("PrintPreview_Tool_View", "&Ver")
        Custom.SetCustomizedString("PrintPreview_Tool_View_AccessibleDescription", "Menu Ver.")
        Custom.SetCustomizedString("PrintPreview_Tool_Whole_Page", "Página completa")
        Custom.SetCustomizedString("PrintPreview_Tool_Whole_Page_AccessibleDescription", "Ajusta la página para poder verla de manera integra en la vista previa.")
        ' The colon is part of the caption because this text labels the zoom input box that
        ' follows it. The ampersand makes Z the access key.
        Custom.SetCustomizedString("PrintPreview_Tool_Zoom", "&Zoom:")
        Custom.SetCustomizedString("PrintPreview_Tool_Zoom_AccessibleDescription", "Permite indicar el nivel de zoom de la vista previa.")
        Custom.SetCustomizedString("PrintPreview_Tool_Zoom_In", "Agrandar")
        Custom.SetCustomizedString("PrintPreview_Tool_Zoom_In_AccessibleDescription", "Arganda la vista previa.")
        Custom.SetCustomizedString("PrintPreview_Tool_Zoom_In_Tool", "Herramienta para agrandar")
        Custom.SetCustomizedString("PrintPreview_Tool_Zoom_In_Tool_AccessibleDescription", "Utiliza el mouse para agrandar la vista previa.")
        ' Only the caption of the zoom-increments tool is set here. No description key for it
        ' appears in this block, so its description keeps whatever the library supplies.
        Custom.SetCustomizedString("PrintPreview_Tool_Zoom_Increments", "Incremento de Zoom")
        Custom.SetCustomizedString("PrintPreview_Tool_Zoom_Out", "Achicar")
        Custom.SetCustomizedString("PrintPreview_Tool_Zoom_Out_AccessibleDescription", "Achicar la vista previa.")
        Custom.SetCustomizedString("PrintPreview_Tool_Zoom_Out_Tool", "Herramienta para achicar")
        Custom.SetCustomizedString("PrintPreview_Tool_Zoom_Out_Tool_AccessibleDescription", "Utiliza el mouse para achicar la vista previa.")
        ' The ToolCategory keys name the groups that tools are filed under. They are plain names
        ' without access keys, so an ampersand added here would be treated differently from one in
        ' a menu caption.
        Custom.SetCustomizedString("PrintPreview_ToolCategory_Context_Menus", "Menú contextual")
        Custom.SetCustomizedString("PrintPreview_ToolCategory_File", "Archivo")
        Custom.SetCustomizedString("PrintPreview_ToolCategory_Menus", "Menus")
        Custom.SetCustomizedString("PrintPreview_ToolCategory_Tools", "Herramientas")
        Custom.SetCustomizedString("PrintPreview_ToolCategory_View", "Vista")
        Custom.SetCustomizedString("PrintPreview_ToolCategory_Zoom_Mode", "Modo de zoom")
        ' Tooltip keys are separate from both the caption and the description keys. This one is
        ' what appears on hover over the close button.
        Custom.SetCustomizedString("PrintPreview_ToolTip_ClosePreview", "Cerrar vista previa")
        Custom.SetCustomizedString("PrintPreview_ToolTip_Zoom", "Zoom")

        ' The shared block writes to the core shared customizer through its full path. The text
        ' here covers designer dialogs, formula and reference error messages, licensing notices
        ' and type names used by other Infragistics assemblies. Braced numbers such as {0} are
        ' positional slots filled by the caller, so a translation must keep each slot number the
        ' default text uses, though it may move them within the sentence.
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("CollectionItemCategory", "Ítem")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("CustomPropertiesPageLabelObjects", "Objectos")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("CustomPropertiesPageMenuReset", "Reinicializar")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("CustomPropertiesPageMenuShowDescription", "Mostrar Descripción")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("CustomPropertiesPageMenuShowToolBar", "Mostrar Barra de Herramientas")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("CustomPropertiesPageToolBarModifiedOnly", "Solo Modificados")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("CustomPropertiesPageToolBarObject", "Objectos")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("CustomPropertiesPageToolBarRefresh", "Refrescar")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("DBNullLiteral", "(DBNull)")
        ' {0} is filled with the reference that was accessed. The rest of the sentence is fixed
        ' text around it.
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_AnchoredReference", "Intento de accesar {0} como una referencia sin anclado")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_ExplicitThis", "{0} - This explicito no soportado")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_ExternalRange", "El rango contiene Referencias Externas")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_FormulaNotSupported", "{0} - Intentó acceder a una fórmula en una referencia que no soporta fórmulas")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_InvalidOperand", "Operando Inválido")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_InvalidReference", "Referencia invalida o no disponible")
        ' Two positional slots: with {0} set to "Foo" and {1} set to "Bar", the message reads "Foo
        ' no supporta Bar." Swapping the numbers in the text would swap which value appears where.
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_MethodNotSupported", "{0} no supporta {1}.")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_NoCurrentRangeElement", "Sin Elemento de Rango actual")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_NullOperand", "Operando nulo")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RangeFromLast", "fromT.No se estableció último")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RangeFromNull", "RefRange: desde es nulo")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RangeFromRefBase", "RefRange: from no es un RefBase : {0}")
        ' Two slots compared in the text: with {0} set to "a" and {1} set to "b", the message
        ' reads "RefRange Validación: ultima tupla [a] != [b]". The brackets are literal
        ' characters, not slots.
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RangeLast", "RefRange Validación: ultima tupla [{0}] != [{1}]")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RangeNormalizeScope", "RefRange Normalizar: mal alcance [{0}/{1}]")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RangeToNull", "RefRange: hasta es nulo")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RangeToRefBase", "RefRange: hasta no es un RefBase : {0}")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RangeTuple", "RefRange Validación: tupla [{0}] != [{1}]")
        ' Both counts are slots. A range validated with 3 "from" elements and 2 "to" elements
        ' would read "cantidad desde 3 != cantidad hasta 2".
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RangeValidateCount", "RefRange Validación: cantidad desde {0} != cantidad hasta {1}")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_ReadOnlyReference", "{0} - Intento de establecer valor a referencia de sólo lectura")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_ReferenceNotEumerable", "{0} no es una referencia enumerable")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RefMalformed", "{0} - Referencia Malformada {1}")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RP_ContainsBase", "RefParser.Contiene - Origen Vacia")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RP_ContainsTarget", "RefParser.Contiene - Destino Vacío")
        ' {0} is the reference text and {1} the position where the empty element was found. For a
        ' reference "a//b" and a position of 2, both values are placed into the sentence in that
        ' order.
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RP_EmptyElement", "Referencia Inválida {0}. Se encontró un elemente vacío en la ubicación {1}.")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RP_EmptyReference", "Referencia Inválida {0}. Referencia vacía.")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RP_MalformedExtra", "RefParser Referencia Malformada: Se encontraron multiples [{0}] en [{1}]")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RP_MalformedUnexpected", "RefParser Referencia Malformada: Se encontró un [{0}] inesperado en [{1}]")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RP_MergeRelativeBase", "RefParser.Combinar: Origen es relativo")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RP_MissingCloseParenthesis", "Referencia inválida {0}. Falta el parentesis de cierre.")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RP_MissingEndQuotes", "Referencia inválida {0}. Falta comillas finales.")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RT_Expected", "RefTuple: Se esperaba [{0}] en [{1}]")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RT_InvalidScope", "Alcance invalido: {0}.")
        ' Two slots: {0} is the text being parsed and {1} the position of the unexpected character
        ' after the closing quotes.
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RT_InvalidScope_CharactersAfterClosingQuotes", "Se encontró un caracter luego de las doble comillas de cierre en {0} en la ubicación {1}.")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RT_InvalidTuple_CharactersAfterScopeEnd", "Elemento inválido {0}. Se encontró un caracter después del final del alcance.")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RT_InvalidTuple_MissingCloseParenthesis", "Elemento inválido {0}. Falta paréntesis que cierra.")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RT_InvalidTuple_MissingEndQuotes", "Elemento inválido {0}. Faltan las comillas de cierre.")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RT_InvalidTuple_NamePortionEmpty", "Elemento inválido {0}. Porción del nombre del elemento vacía.")
        ' This message uses three slots. {0} is the element, {1} the index and {2} the reason, so
        ' the translation must keep all three.
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RT_InvalidTuple_ScopeIndexLarge", "Elemento inválido {0}. El índice {1} es invalido: {2}.")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RT_InvalidTuple_UnescapedCharacter", "Caracter {0} sin escape encontrado en {1} en la ubicación {2}.")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RT_NullRefName", "RefTuple: RefName nulo")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_RT_Unexpected", "RefTuple: [{0}] inesperado en [{1}]")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_ScopeAllNotLast", "{0} - El alcance All debe aparecer como último elemento {1}")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_UCErrorCode_Div", "División por cero")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_UCErrorCode_Fail", "Fallo")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_UCErrorCode_NA", "No aplicable")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_UCErrorCode_Name", "Nombre inválido")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_UCErrorCode_Null", "Valor Nulo")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_UCErrorCode_Num", "Valor numérico invalido en la función o fórmula.")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_UCErrorCode_Ok", "Exitoso")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_UCErrorCode_Reference", "Referencia inválida o no disponible")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_UCErrorCode_Unknown", "Código inválido")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_UCErrorCode_Value", "Tipo de argumento u operando incorrecto.")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_UnexpectedScope", "{0} - Inesperado alcance del Padre {1}")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_UnknownRange", "Tipo de Rango desconocido")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_UnknownRefType", "{0} - RefType desconocido {1}")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Error_UnknownScope", "{0} - Alcance desconocido {1}")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LDR_About_GraceExpired", "Licenciamiento - Expiró el período de gracia")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LDR_About_InGrace", "Licenciamiento - En período de gracia")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LDR_UltraProdInfo_Expiration1", "Período de gracia ha expirado")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LDR_UltraProdInfo_Expiration10", "Permisos insuficientes")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LDR_UltraProdInfo_Expiration2", "Período de prueba expiró")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LDR_UltraProdInfo_Expiration3", "Período Beta expiró")
        ' Two slots: with {0} set to 30 and {1} set to 4, the text reads "30 días de uso / 4
        ' semanas calendario".
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LDR_UltraProdInfo_Expiration4", "{0} días de uso / {1} semanas calendario")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LDR_UltraProdInfo_Expiration5", "N/A")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LDR_UltraProdInfo_Expiration6", "Información de licencia inválida")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LDR_UltraProdInfo_Expiration7", "Información de licencia incompleta")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LDR_UltraProdInfo_Expiration8", "{Error}")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LDR_UltraProdInfo_Expiration9", "El producto no se instaló correctamente")
        ' The slots appear in the sentence in the order {2}, {0}, {1}, which is allowed because
        ' each number picks its value by position, not by where it stands in the text. With {2}
        ' set to a product name, {0} to 30 and {1} to 4, the product name comes first, then 30
        ' days, then 4 weeks.
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LicensedProductActivationGracePrompt", "El período de uso no activo {2} va a expirar ligo de los {0} día(s) de uso or {1} semanas calendario, lo que ocurra primero. Debe activar este producto con el Asistente de Activación de  Producto.")
        ' Only {0} is a slot. The word before it is fixed text and appears unchanged in the title.
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LicensedProductPromptDialogTitle", "Infragistics {0}")
        ' Three slots: {2} is the product, {0} the number of days of use and {1} the number of
        ' calendar weeks. With 30 and 4 the sentence says it expires after 30 día(s) or 4
        ' semana(s).
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("LicensedProductTrialPeriodPrompt", "Esta versión de prueba de {2} expirará luego de ser usado por {0} día(s) o {1} semana(s) calendario, lo que ocurra primero.")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("NewKeyedSubObjectDialog_Cancel", "Cancelar")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("NewKeyedSubObjectDialog_EnterKeyLabel", "&Ingrese la Clave:")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("NewKeyedSubObjectDialog_Ok", "OK")
        ' {0} is filled with the kind of object being created. With {0} set to "Band" the title
        ' reads "Nuevo Band".
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("NewKeyedSubObjectDialog_Title", "Nuevo {0}")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("PropertySetErrorCaption", "Error cargando la propiedad")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TransactionDescription_CustomPropertyPages", "Custom Property Pages")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TrialKey_AboutDialogLabel", "{Prueba}")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_Boolean", "Boolean")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_Byte", "Byte")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_Char", "Character")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_DateTime", "DateTime")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_DateTimeIncrement", "DateTime Incremental")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_DBNull", "DBNull")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_Decimal", "Decimal")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_Double", "Double (punto flotante)")
        ' The signed and unsigned integer descriptions give the bit width in words. The 32-bit and
        ' 64-bit signed entries also add the usual short type name in brackets.
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_I16", "Entero de 16 bit con signo")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_I32", "Entero de 32 bit con signo (Int)")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_I64", "Entero de 64 bit con signo (Long)")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_Null", "(null)")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_SByte", "Byte (signed)")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_Single", "Single (floating point)")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_String", "String")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_U16", "Entero de 16 bit sin signo")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_U32", "Entero de 32 bit sin signo")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("TypeDesc_U64", "Entero de 64 bit sin signo")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("UltraComponentDesignerVerbAbout", "Acerca de")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("UltraComponentDesignerVerbCustomPropertyPage", "Custom Property Pages...")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("UltraPropertyPageCustomPropertyTabCaption", "Object Properties")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("UltraPropertyPageDialogButtonApply", "&Apply")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("UltraPropertyPageDialogButtonCancel", "&Cancel")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("UltraPropertyPageDialogButtonOk", "&OK")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("UltraPropertyPageDialogTitle", "Custom Property Pages")
        ' These short tokens are the calculation error values shown in place of a result. They
        ' follow the familiar spreadsheet spellings such as "#DIV/0!" and "#REF!", and each one
        ' pairs with the description of the same code set earlier in this block.
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Value_UCErrorCode_Div", "#DIV/0!")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Value_UCErrorCode_Fail", "#FAIL")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Value_UCErrorCode_NA", "#N/A")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Value_UCErrorCode_Name", "#NAME?")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Value_UCErrorCode_Null", "#NULL!")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Value_UCErrorCode_Num", "#NUM!")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Value_UCErrorCode_Ok", "#OK")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Value_UCErrorCode_Reference", "#REF!")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Value_UCErrorCode_Unknown", "#N/A")
        Infragistics.Shared.Resources.Customizer.SetCustomizedString("Value_UCErrorCode_Value", "#VALUE!")


        ' The Excel exporter for the grid has its own customizer, so its keys are set through this
        ' separate path. FormulaError texts report formulas that could not be turned into Excel
        ' formulas, and {0} carries the function name, so "Foo" gives "Nombre de función no
        ' reconocido: 'Foo'."
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("FormulaError_UnrecognizedFunction", "Nombre de función no reconocido: '{0}'.")
        ' {0} is the interval argument that was passed to DateDiff. The quotes around it are
        ' literal, so an interval "w" would read ('w') inside the sentence.
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("FormulaError_UnsupportedFunction_DateDiff", "El intervalo suminitrado a la función DateDiff ('{0}') no puede ser convertido a una función en Excel.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_BeginExport", "Ocure antes de que comience la exportación de la grilla.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_CellExported", "Ocurre después de que una celda fue exportada a Excel.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_CellExporting", "Ocurre antes de que una celda sea exportada a Excel.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_EndExport", "Ocurre después de que la grilla terminó de ser exportada.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_FormulaExported", "Se dispara luedo de exportar una fórmula (o se presenta un error al convertir la formula de la grilla a una fórmula de Excel) a una celda de la hoja.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_FormulaExportError", "Se dispara cuando la fórmula de la grilla no puede ser convertida a una fórmula válida de Excel.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_FormulaExporting", "Se dispara antes de exportar una fórmula a una celda de la hoja.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_HeaderCellExported", "Ocurre luego de exportar una celda cabecera a Excel.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_HeaderCellExporting", "Ocurre antes de exportar una celda cabecera a Excel.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_HeaderRowExported", "Ocurre luego de exportar la cabecera de una fila a Excel.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_HeaderRowExporting", "Ocurre antes de exportar la cabecera de una fila a Excel.")
        ' InitializeColumn is set only in this Excel block. The document exporter block has no key
        ' for it.
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_InitializeColumn", "Ocurre cuando se inicializa una columna de la grilla.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_InitializeRow", "Ocurre cuando se inicializa una fila.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_RowExported", "Ocurre luego de exportar una fila de la grilla a Excel.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_RowExporting", "Ocurre antes de exportar una fila de la grilla a Excel.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_SummaryCellExported", "Ocurre luego de exportar una celda de sumarización a Excel.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_SummaryCellExporting", "Ocurre antes de exportar una celda de sumarización a Excel.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_SummaryRowExported", "Ocurre luego de exportar una fila de sumarización a Excel.")
        Infragistics.Win.UltraWinGrid.ExcelExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridExcelExporter_E_SummaryRowExporting", "Ocurre antes de exportar una fila de sumarización a Excel.")

        ' The grid's document exporter uses its own customizer. Its event description keys mirror
        ' the Excel block except for the three formula events and InitializeColumn, which are not
        ' set here. The wording is the same as in the Excel block, only without "a Excel".
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_BeginExport", "Ocure antes de que comience la exportación de la grilla.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_CellExported", "Ocurre después de que una celda fue exportada.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_CellExporting", "Ocurre antes de que una celda sea exportada.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_EndExport", "Ocurre después de que la grilla terminó de ser exportada.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_HeaderCellExported", "Ocurre luego de exportar una celda cabecera.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_HeaderCellExporting", "Ocurre antes de exportar una celda cabecera.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_HeaderRowExported", "Ocurre luego de exportar la cabecera de una fila.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_HeaderRowExporting", "Ocurre antes de exportar la cabecera de una fila.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_InitializeRow", "Ocurre cuando se inicializa una fila.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_RowExported", "Ocurre luego de exportar una fila de la grilla.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_RowExporting", "Ocurre antes de exportar una fila de la grilla.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_SummaryCellExported", "Ocurre luego de exportar una celda de sumarización.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_SummaryCellExporting", "Ocurre antes de exportar una celda de sumarización.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_SummaryRowExported", "Ocurre luego de exportar una fila de sumarización.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("LDR_UltraGridDocumentExporter_E_SummaryRowExporting", "Ocurre antes de exportar una fila de sumarización.")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("UltraGridDocumentExporterActionList_P_AutoSize_DisplayName", "Ajuste autimático de tamaño")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("UltraGridDocumentExporterActionList_P_TargetPaperOrientation_DisplayName", "Orientación del papel")
        Infragistics.Win.UltraWinGrid.DocumentExport.Resources.Customizer.SetCustomizedString("UltraGridDocumentExporterActionList_P_TargetPaperSize_DisplayName", "Tamaño del papel")

        ' The grid block is the largest and writes to the grid's own customizer. It covers
        ' prompts, data error messages, the filter and summary dialogs, the column editor,
        ' multi-cell operation errors and the date group-by labels.
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("AddNewBoxDefaultPrompt", "Agregar")
        ' The "0" here is fixed text, not a slot. This string is used only when filtering has
        ' removed every row, so no count needs to be filled in.
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("AllRowsFilteredOut", "0 Ítems.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("ColumnChooserAllBandsItem", "Todos")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("ColumnChooserButtonToolTip", "Presione aquí para mostrar el selector de campos.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("ColumnChooserDialogCaption", "Selector de campos")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("ColumnsUITypeEditorList_None_Entry", "Ninguno")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("DataErrorCellUpdateDateNotInMinMaxRange", "Valor inválido: La fecha indicada no se encuentra dentro de los valores de MinDate y MaxDate.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("DataErrorCellUpdateEmptyValueNotAllowed", "No se permiten valores nulos en la columna {0}.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("DataErrorCellUpdateInvalidDataValue", "Valor inválido")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("DataErrorCellUpdateInvalidDateFormat", "Formato de fecha inválido")
        ' Two slots, each in literal quotes. With {0} set to "abc" and {1} set to "Int32", the
        ' text reads "No se pudo convertir 'abc' a 'Int32'".
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("DataErrorCellUpdateUnableToConvert", "No se pudo convertir '{0}' a '{1}'")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("DataErrorCellUpdateUnableToUpdateValue", "No se pudo actualizar el valor: {0}")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("DataErrorDeleteRowUnableToDelete", "No se pudo borrar la fila: {0}")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("DataErrorMessageTitle", "Error de datos")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("DataErrorRowAddMessage", "No se pudo agregar la fila: {0}")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("DataErrorRowUpdateUnableToUpdateRow", "No se pudo actualizar la fila: {0}")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("DeleteMultipleRowsPrompt", "Ha seleccionado {0} filas para ser borradas. Elija Si para borrar las filas o No para salir.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("DeleteRowsMessageTitle", "Borrar filas")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("DeleteSingleRowMessageTitle", "Borrar fila")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("DeleteSingleRowPrompt", "Ha seleccionado 1 fila para ser borradas. Elija Si para borrar las filas o No para salir.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("ErrMSgEditorValNotValid", "El valor en el editor es inválido.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Error_Cell_ReadOnly", "La celda '{0}' es de solo-lectura.")
        ' {0} is the column name in the filter cell tooltip. The row-selector variant on the next
        ' line has no slot because it clears every criterion, not one column's.
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("FilterClearButtonToolTip_FilterCell", "Presione aquí para borrar el criterio de filtrado para {0}.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("FilterClearButtonToolTip_RowSelector", "Presione aquí para borrar el criterio de filtrado.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("FilterDialogAllComboItem", "Todas")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("FilterDialogAnyComboItem", "Alguna")
        ' The single slot {0} is placed mid-sentence. The text around it must read correctly with
        ' whatever value the grid fills in.
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("FilterDialogApplyLabelText", "Filtros aplicados a {0} de las siguientes condiciones:")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("FilterDialogConditionAddButtonText", "&Agregar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("FilterDialogConditionDeleteButtonText", "&Eliminar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("FilterDialogCancelButtonText", "&Cancelar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("FilterDialogDeleteButton_AccessibleDescription", "Borrar la condición seleccionada.")
        ' The ampersand sits before the accented í, so that letter is the access key for the
        ' no-filters button. An accented letter works only if it can be typed with Alt.
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("FilterDialogOkButtonNoFiltersText", "S&ín filtros")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("FilterDialogOkButtonText", "&Aceptar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("FilterDialogTitle", "Filtros personalizados")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("GroupByBoxDefaultPrompt", "Arrastre un encabezado de columna aquí para agrupar por la columna.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("GroupByBoxDefaultPromptMultiBandCardView", "Arrastre un encabezado de columna o etiqueta de la tarjeta aquí para agrupar por la columna.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("GroupByBoxDefaultPromptSingleBandCardView", "Arrastre una etiqueta de la tarjeta aquí para agrupar por la columna.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("GroupByButtonToolTip", "Haga click para cambiar la dirección del orden")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("LDR_ColumnEditorDialog_Add", "&Agregar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("LDR_ColumnEditorDialog_Cancel", "Cancelar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("LDR_ColumnEditorDialog_Members", "&Miembros")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("LDR_ColumnEditorDialog_OK", "Aceptar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("LDR_ColumnEditorDialog_Properties", "&Propiedades")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("LDR_ColumnEditorDialog_Remove", "&Quitar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("LDR_ColumnEditorDialog_Reset", "Reajustar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("LDR_ColumnEditorDialog_ShowDescription", "Mostrar Descripción")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("LDR_ColumnEditorDialog_ShowToolBar", "Mostrar Barra de Herramientas")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCell_Copy_Error_MsgBox_Message", "Error realizando la operación de Copiar. {0} {1}")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCell_Copy_Error_MsgBox_Title", "Error al Copiar.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCell_Cut_Error_MsgBox_Message", "Error realizando la operación de Cortar. {0} {1}")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCell_Cut_Error_MsgBox_Title", "Error al Cortar.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCell_Delete_Error_MsgBox_Message", "Error realizando la operación de Borrar. {0} {1}")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCell_Delete_Error_MsgBox_Title", "Error al Borrar.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCell_Paste_Error_MsgBox_Message", "Error realizando la operación de Pegar. {0} {1}")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCell_Paste_Error_MsgBox_Title", "Error al Pegar.")
        ' {0} is the number of columns in the pasted content and {1} the number of columns
        ' available from the anchor cell. Pasting 5 columns with 3 available gives "contienen 5
        ' columnas mientras que las columnas disponibles desde la celda  de anclaje son 3". The
        ' rows message on the next line has the same shape.
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCell_Paste_Error_TooManyColumns", "Los contenidos que están siendo pegados contienen más columnas de las que están disponibles empezando en la celda de anclaje. Los contenidos a pegar contienen {0} columnas mientras que las columnas disponibles desde la celda  de anclaje son {1}.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCell_Paste_Error_TooManyRows", "Los contenidos que están siendo pegados contienen más filas de las que están disponibles empezando en la celda de anclaje. Los contenidos a pegar contienen {0} filas mientras que las filas disponibles desde la celda  de anclaje son {1}.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCell_Redo_Error_MsgBox_Message", "Error realizado la operación de rehacer. {0} {1}")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCell_Redo_Error_MsgBox_Title", "Error al Rehacer")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCell_Undo_Error_MsgBox_Message", "Error realizado la operación de deshacer. {0} {1}")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCell_Undo_Error_MsgBox_Title", "Error al Deshacer")
        ' {0} is the value that failed to convert and {1} the column's data type. The quotes
        ' around {0} are literal.
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCellOperation_Error_ConversionError", "Imposible convertir el valor '{0}' al tipo de dato de la columna: {1}")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCellOperation_Error_CrossParentSelection", "La operación no puede realizarse seleccionando padres cruzados.")
        ' The continue question and the further-information line (with {0} for the details) are
        ' separate keys. They are shown alongside a multi-cell error message.
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCellOperation_Error_MsgBox_ContinueQuestion", "¿Continuar con las celdas restantes?")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCellOperation_Error_MsgBox_FurtherInformation", "Más información: {0}")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCellOperation_Error_NoCellsSelected", "No se seleccionaron celdas.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("MultiCellOperation_Error_NonRectangularSelection", "Selección inválida. La selección debe ser rectangular.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_BeyondNextMonth", "Más allá del próximo mes")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_EarlierThisMonth", "A principios de este mes")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_LastMonth", "Mes anterior")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_LastWeek", "Semana anterior")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_LaterThisMonth", "A finales de este mes")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_NextMonth", "Mes próximo")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_NextWeek", "Semana  próxima")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_None", "Ninguno")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_Older", "Anterior")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_ThreeWeeksAgo", "Hace tres semanas")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_ThreeWeeksAway", "En tres semanas")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_Today", "Hoy")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_TwoWeeksAgo", "Hace dos semanas")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_TwoWeeksAway", "En dos semanas")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("Outlook_GroupByMode_Description_Yesterday", "Ayer")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("PropertyPageCaptionGroupsAndColumns", "Grupos y Columnas")
        ' Blanks, DBNull and empty text are three separate special items in the filter dialog.
        ' They stay apart because a blank, a null and an empty string are different values to
        ' filter on.
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDialogBlanksItem", "(Blanco)")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDialogDBNullItem", "(DBNull)")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDialogEmptyTextItem", "(Texto vacio)")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDialogOperandHeaderCaption", "Operando")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDialogOperatorHeaderCaption", "Operador")
        ' This prefix comes before the column name in the filter dialog title. It has no slot, so
        ' the grid adds the name after this text.
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDialogTitlePrefix", "Ingrese el filtro para")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_Contains", "Contiene")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_DoesNotContain", "No contiene")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_DoesNotEndWith", "No termina con")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_DoesNotMatch", "No coincide con")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_DoesNotStartWith", "No comienza con")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_EndsWith", "Termina con")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_Equals", "=")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_GreaterThan", ">" & ChrW(&HA0))
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_GreaterThanOrEqualTo", ">=")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_LessThan", "<" & ChrW(&HA0))
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_LessThanOrEqualTo", "<=")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_Like", "Es como (like)")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_Match", "Coincide")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_NotEquals", "!=")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_NotLike", "No es como (not like)")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDown_Operator_StartsWith", "Comienza con")
        ' The drop-down items in parentheses, such as All, Blanks, Custom and Non-blanks, are
        ' special entries rather than cell values. The parentheses are part of the text.
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDownAllItem", "(Todos)")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDownBlanksItem", "(Blancos)")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDownCustomItem", "(Personalizado)")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDownEquals", "Igual")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDownGreaterThan", "Mayor que")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDownGreaterThanOrEqualTo", "Mayor o igual que")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDownLessThan", "Menor que")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDownLessThanOrEqualTo", "Menor o igual que")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDownLike", "Es como (like)")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDownMatch", "Coincide con expresión regular")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDownNonBlanksItem", "(No blancos)")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterDropDownNotEquals", "No es igual")
        ' The logical operators are set to the single letters Y and O. These short values are what
        ' appears between filter conditions.
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterLogicalOperator_And", "Y")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterLogicalOperator_Or", "O")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterPatternCaption", "Patrón de búsqueda inválido")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterPatternError", "Error al analizar el patrón {0}. Por favor ingrese un patrón de búsqueda válido.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterPatternException", "Patrón de búsqueda inválido {0}.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterRegexError", "Error al analizar la expresión regular {0}. Por favor ingrese una expresión regular válida.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterRegexErrorCaption", "Expresión regular inválida.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("RowFilterRegexException", "Expresión regular inválida {0}.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryDialog_Button_Cancel", "&Cancelar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryDialog_Button_OK", "&Aceptar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryDialogAverage", "Promediar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryDialogAverage_AccessibleDescription", "Muestra el promedio de valores en la columna.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryDialogCount", "Contar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryDialogCount_AccessibleDescription", "Muestra la cantidad de valores en la columna.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryDialogMaximum", "Máximo")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryDialogMaximum_AccessibleDescription", "Muestra el máximo valores en la columna.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryDialogMinimum", "Mínimo")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryDialogMinimum_AccessibleDescription", "Muestra el mínimo valores en la columna.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryDialogNone", "Ninguno")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryDialogNone_AccessibleDescription", "No muestra información resumida para la columna.")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryDialogSum", "Suma")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryDialogSum_AccessibleDescription", "Muestra la suma de valores en la columna.")
        ' The bracketed words are literal tokens, not numbered slots. They must keep their exact
        ' spelling, because the grid replaces the bracketed text with the band header, field value
        ' or group-by value when it draws the footer.
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryFooterCaption_ChildBandNonGroupByRows", "Resumenes para [BANDHEADER]: [SCROLLTIPFIELD]")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryFooterCaption_GroupByChildRows", "Resumenes para [GROUPBYROWVALUE]")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryFooterCaption_RootRows", "Resumen general")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryTypeAverage", "Promediar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryTypeCount", "Contar")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryTypeCustom", "Personalizada")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryTypeMaximum", "Máximo")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryTypeMinimum", "Mínimo")
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryTypeSum", "Suma")
        ' Two slots: {0} is the display format that failed and {1} the extra detail. This is the
        ' last override, so once it returns every key in the method has been registered.
        Infragistics.Win.UltraWinGrid.Resources.Customizer.SetCustomizedString("SummaryValueInvalidDisplayFormat", "DisplayFormat inválido: {0}. Más información: {1}")
    End Sub

End Class
