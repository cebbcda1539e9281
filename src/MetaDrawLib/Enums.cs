/*
 * Named integer constants for a drawing component's actions, edit modes, object kinds, styles,
 * events and option masks, with one enum per setting. Members with power-of-two values can be
 * OR-ed into one integer, while the others are plain choices. No enum carries the Flags attribute,
 * so ToString on a combined value prints a number. Several enums give two or more names one value,
 * and for such a value Enum.GetName or ToString may return any of the aliases, so compare by
 * value, not by printed name.
 */
namespace MetaDrawLib 
{ 
  public enum C_Action
  {
    ACT_GROUP = 0,
    ACT_UNGROUP = 1,
    ACT_SENDBACK = 2,
    ACT_MOVEFRONT = 3,
    ACT_ONEDOWN = 4,
    ACT_ONEUP = 5,
    ACT_FLIPHORZ = 6,
    ACT_FLIPVERT = 7,
    ACT_ROTATELEFT = 8,
    ACT_ROTATERIGHT = 9,
    ACT_IMAGEINSERT = 10,
    ACT_IMAGECOPY = 11,
    ACT_IMAGEPICTURE = 12,
    ACT_IMAGESWAP = 13,
    ACT_DUPLICATE = 14
  }

  public enum C_Appearance
  {
    APR_FLAT = 0,
    APR_3D = 1
  }

  /// <summary>
  /// AM_RECTANGLE is negative, so default(C_ArrangeMode) and any field left unassigned hold
  /// AM_SCALE, not the first member listed.
  /// </summary>
  public enum C_ArrangeMode
  {
    AM_RECTANGLE = -1,
    AM_SCALE = 0,
    AM_BOUND = 1
  }

  public enum C_AutoScale
  {
    SCALE_NONE = 0,
    SCALE_RESIZE = 1,
    SCALE_FIT = 2,
    SCALE_ORIG = 3
  }

  /// <summary>
  /// The first nine values are 3 × column + row, with left, center and right as columns 0, 1 and 2
  /// and top, middle and bottom as rows 0, 1 and 2. For example, right (2) and middle (1) give 3 ×
  /// 2 + 1 = 7, BPALG_RIGHTMIDDLE.
  /// </summary>
  public enum C_BackPictureAlignment
  {
    BPALG_LEFTTOP = 0,
    BPALG_LEFTMIDDLE = 1,
    BPALG_LEFTBOTTOM = 2,
    BPALG_CENTERTOP = 3,
    BPALG_CENTERMIDDLE = 4,
    BPALG_CENTERBOTTOM = 5,
    BPALG_RIGHTTOP = 6,
    BPALG_RIGHTMIDDLE = 7,
    BPALG_RIGHTBOTTOM = 8,
    BPALG_STRETCH = 9,
    BPALG_TILE = 10
  }

  public enum C_BackStyle
  {
    TRANSPARENT = 0,
    OPAQUE = 1
  }

  /// <summary>
  /// Same two values as C_BackStyle under other names; the two are distinct types, so moving a
  /// value between them needs an explicit cast.
  /// </summary>
  public enum C_BackStyles
  {
    BS_TRANSPARENT = 0,
    BS_OPAQUE = 1
  }

  public enum C_BorderStyle
  {
    BRD_NONE = 0,
    BRD_FIXEDSINGLE = 1
  }

  /// <summary>
  /// Each kind c from 1 to 13 has a matching C_EventMask bit equal to 1 &lt;&lt; (c + 3). For
  /// example, CHG_OBJECTMOVE is 3 and 1 &lt;&lt; 6 = 64 is EMSK_MOVE, while CHG_OBJECTADD_CANCEL
  /// (13) gives 65536, EMSK_CANCEL; CHG_NONE has no bit.
  /// </summary>
  public enum C_ChangeType
  {
    CHG_NONE = 0,
    CHG_SELECTION = 1,
    CHG_OBJECTADD = 2,
    CHG_OBJECTMOVE = 3,
    CHG_OBJECTRESIZE = 4,
    CHG_OBJECTOPEN = 5,
    CHG_OBJECTCHANGE = 6,
    CHG_OBJECTDELETE = 7,
    CHG_OBJECTGROUP = 8,
    CHG_OBJECTUNGROUP = 9,
    CHG_OBJECTROTATE = 10,
    CHG_OBJECTADDED = 11,
    CHG_OBJECTEDITED = 12,
    CHG_OBJECTADD_CANCEL = 13
  }

  /// <summary>
  /// Each member is a single bit, 128 is unassigned, and there is no zero member, so an empty mask
  /// is the unnamed value 0.
  /// </summary>
  public enum C_ClipBoardMask
  {
    CLB_METADRAW = 1,
    CLB_BITMAP = 2,
    CLB_DIB = 4,
    CLB_PALETTE = 8,
    CLB_METAFILE = 16,
    CLB_ENHMETAFILE = 32,
    CLB_TIFF = 64,
    CLB_CLEAR = 256,
    CLB_TEXT = 512
  }

  /// <summary>
  /// CRD_LOGIC is 0, so (value &amp; CRD_LOGIC) is always zero; test for it with == or by the
  /// absence of the other bits.
  /// </summary>
  public enum C_CoordsType
  {
    CRD_LOGIC = 0,
    CRD_LOGIC_LOCAL = 2,
    CRD_PIXELS = 4,
    CRD_BORDER = 16,
    /// <summary>
    /// CRD_ADD aliases CRD_BORDER at 16, and the groups at 4096, 8192 and 16384 are aliases in the
    /// same way, so the value alone cannot tell CRD_SET from CRD_SELECT or CRD_DONTREMOVE.
    /// </summary>
    CRD_ADD = 16,
    CRD_ROTATED = 512,
    CRD_TEXT = 1024,
    CRD_SET = 4096,
    CRD_OFFSET = 4096,
    CRD_SELECT = 4096,
    CRD_DONTREMOVE = 4096,
    CRD_CHECK = 8192,
    CRD_PARTLY = 8192,
    CRD_DEFAULT = 8192,
    CRD_ALLOBJECTS = 16384,
    CRD_SAMEORIG = 16384,
    /// <summary>
    /// 12288 is 4096 + 8192, the CRD_SET and CRD_CHECK bits together, so a value holding CRD_CHANGE
    /// also tests nonzero against each of those two.
    /// </summary>
    CRD_CHANGE = 12288
  }

  /// <summary>
  /// Values 1 to 16 follow the numbering of the Win32 GDI binary raster-operation codes with the
  /// same R2_ names; 0, 17 and 18 lie outside that range.
  /// </summary>
  public enum C_DrawMode
  {
    R2_NONE = 0,
    R2_BLACK = 1,
    R2_NOTMERGEPEN = 2,
    R2_MASKNOTPEN = 3,
    R2_NOTCOPYPEN = 4,
    R2_MASKPENNOT = 5,
    R2_NOT = 6,
    R2_XORPEN = 7,
    R2_NOTMASKPEN = 8,
    R2_MASKPEN = 9,
    R2_NOTXORPEN = 10,
    R2_NOP = 11,
    R2_MERGENOTPEN = 12,
    R2_COPYPEN = 13,
    R2_MERGEPENNOT = 14,
    R2_MERGEPEN = 15,
    R2_WHITE = 16,
    meStrech = 17,
    meImposed = 18
  }

  public enum C_DropMode
  {
    FDROP_NONE = 0,
    FDROP_FIRST = 1,
    FDROP_ALL = 2
  }

  /// <summary>
  /// Every member is a distinct single bit from 1 to 65536, with no zero member, so any subset can
  /// be OR-ed and tested with &amp; without overlap.
  /// </summary>
  public enum C_EditFlags
  {
    EFLG_SELECT = 1,
    EFLG_SELSHIFT = 2,
    EFLG_SELGROUP = 4,
    EFLG_DRAWSCEL = 8,
    EFLG_MOVE = 16,
    EFLG_RESIZE = 32,
    EFLG_OPEN = 64,
    EFLG_KEEPRATIO = 128,
    EFLG_KEEPOBJECT = 256,
    EFLG_EDITSHAPE = 512,
    EFLG_DONTSCROLL = 1024,
    EFLG_POLYFREEHAND = 2048,
    EFLG_AUTOLINK = 4096,
    EFLG_FREELINK = 8192,
    EFLG_NONULLLINK = 16384,
    EFLG_AUTOLINKROUTE = 32768,
    EFLG_SELSHIFTEX = 65536
  }

  /// <summary>
  /// Values 1 to 10, 12, 14 and 22 are also the C_ObjectType numbers of the matching shapes; for
  /// example, ED_LINE and OT_LINE are both 1, and ED_DIMLINE and OT_DIMLINE are both 22. Values 15
  /// to 21 are unassigned.
  /// </summary>
  public enum C_EditMode
  {
    ED_VIEW = 0,
    ED_LINE = 1,
    ED_RECT = 2,
    ED_ROUND = 3,
    ED_ELLIPSE = 4,
    ED_ARC = 5,
    ED_PIE = 6,
    ED_CHORD = 7,
    ED_POLYLINE = 8,
    ED_POLYGON = 9,
    ED_TEXT = 10,
    ED_EDIT = 11,
    /// <summary>
    /// Alias of ED_EDIT at 11.
    /// </summary>
    ED_SELECT = 11,
    ED_IMAGE = 12,
    ED_ROTATE = 13,
    ED_BEZIER = 14,
    ED_DIMLINE = 22,
    ED_LINKLINE = 23,
    ED_ZOOM = 24,
    ED_LINKPOLY = 25
  }

  public enum C_EmbeddedStyle
  {
    EMB_NONE = 0,
    EMB_SCROLL = 1,
    EMB_SCROLLSHIFT = 2,
    EMB_SCROLLSIZE = 3
  }

  /// <summary>
  /// Values 4 and 8 are unassigned, which places EMSK_SELECT at 16 so each change bit lines up with
  /// its C_ChangeType number.
  /// </summary>
  public enum C_EventMask
  {
    EMSK_HITOBJECT = 1,
    EMSK_ONHOTSPOT = 2,
    EMSK_SELECT = 16,
    EMSK_ADD = 32,
    EMSK_MOVE = 64,
    EMSK_RESIZE = 128,
    EMSK_OPEN = 256,
    EMSK_CHANGE = 512,
    EMSK_DELETE = 1024,
    EMSK_GROUP = 2048,
    EMSK_UNGROUP = 4096,
    EMSK_ROTATED = 8192,
    EMSK_ADDED = 16384,
    EMSK_EDITED = 32768,
    EMSK_CANCEL = 65536
  }

  public enum C_ExportOptions
  {
    EXOPT_DEFAULT = 0,
    EXOPT_CLIPPING = 1,
    EXOPT_EXPORTRECT = 2,
    EXOPT_USETYPE = 4,
    EXOPT_USEZOOM = 8,
    EXOPT_TRANSPARENT = 16,
    EXOPT_PIXELS = 32,
    EXOPT_PRINTING = 64,
    EXOPT_BITMAP = 128,
    EXOPT_VISIBLE = 256,
    EXOPT_BACKGROUND = 512
  }

  /// <summary>
  /// Both members are negative and none is zero, so default(C_ExportPrinting) is an unnamed value.
  /// </summary>
  public enum C_ExportPrinting
  {
    EXPORT_CHOSENPRINTER = -2,
    EXPORT_DEFAULTPRINTER = -1
  }

  public enum C_ExportState
  {
    EXP_FINISH = 0,
    EXP_START = 1,
    EXP_PROCESS = 2,
    EXP_SKIP = 3,
    EXP_TIMING = 4
  }

  /// <summary>
  /// FS_FILLED at 256 is the only bit above the 0 to 9 range of the other styles, so it can sit
  /// beside one of them and be stripped with &amp; ~FS_FILLED.
  /// </summary>
  public enum C_FillStyle
  {
    FS_SOLID = 0,
    FS_TRANSPARENT = 1,
    FS_HORIZONTAL = 2,
    FS_VERTICAL = 3,
    FS_FDIAGONAL = 4,
    FS_BDIAGONAL = 5,
    FS_CROSS = 6,
    FS_DIAGCROSS = 7,
    FS_PATTERN = 8,
    FS_GRADIENT = 9,
    FS_FILLED = 256
  }

  /// <summary>
  /// FND_FIRST is 0, the value with no flag bits set; the other flags start at 256, leaving the low
  /// byte clear.
  /// </summary>
  public enum C_FindFlags
  {
    FND_FIRST = 0,
    FND_NEXT = 256,
    FND_CURRENT = 512,
    FND_RECURSE = 1024,
    FND_INVERT = 2048,
    FND_EXACT = 4096,
    FND_LOGICAL = 4096,
    FND_MATCHCASE = 8192,
    FND_SELECT = 16384,
    /// <summary>
    /// 16400 is 16384 + 16, the FND_SELECT bit plus bit 16, so (flags &amp; FND_SELECT) is nonzero
    /// for FND_DESELECT as well. To tell them apart, check bit 16 or compare against FND_DESELECT
    /// first.
    /// </summary>
    FND_DESELECT = 16400
  }

  public enum C_GradientStyle
  {
    GRS_NONE = 0,
    GRS_LEFTTORIGHT = 1,
    GRS_TOPTOBOTTOM = 2,
    GRS_CENTERHORZ = 3,
    GRS_CENTERVERT = 4
  }

  public enum C_GridLine
  {
    GRIDLINE_DOTS = 0,
    GRIDLINE_SOLID = 1,
    GRIDLINE_DOTTED = 2,
    GRIDLINE_DASHED = 3
  }

  public enum C_GridStyle
  {
    GRID_NONE = 0,
    GRID_UNDER = 1,
    GRID_ABOVE = 2
  }

  /// <summary>
  /// HOTKEY_NONE is 0 and every other key is its own bit, so a set of enabled keys is their OR.
  /// </summary>
  public enum C_HotKeys
  {
    HOTKEY_NONE = 0,
    HOTKEY_DEL = 1,
    HOTKEY_SHIFTDEL = 2,
    HOTKEY_CTRLINS = 4,
    HOTKEY_SHIFTINS = 8,
    HOTKEY_CTRLA = 16,
    HOTKEY_CTRLG = 32,
    HOTKEY_CTRLU = 64,
    HOTKEY_CTRLX = 128,
    HOTKEY_CTRLC = 256,
    HOTKEY_CTRLV = 512,
    HOTKEY_CTRLZ = 1024,
    HOTKEY_CTRLSHIFTZ = 2048,
    HOTKEY_CTRLY = 4096,
    HOTKEY_ALTBKSPACE = 8192,
    HOTKEY_ALTSHIFTBKSPACE = 16384
  }

  public enum C_HotSpotEvent
  {
    EHS_USERCURSOR = -1,
    EHS_ENTER = 0,
    EHS_LEAVE = 1,
    EHS_OVER = 2
  }

  /// <summary>
  /// Values 0 to 6 are plain styles, while 16, 256, 512, 4096 and 8192 are separate bits that can
  /// be added to one of them. For example, PS_DASH | PS_ENDCAP_FLAT is 1 + 512 = 513, and 513 &amp;
  /// 15 gives back 1.
  /// </summary>
  public enum C_LineStyle
  {
    PS_SOLID = 0,
    PS_DASH = 1,
    PS_DOT = 2,
    PS_DASHDOT = 3,
    PS_DASHDOTDOT = 4,
    PS_NULL = 5,
    PS_INSIDEFRAME = 6,
    PS_CLOSED = 16,
    PS_ENDCAP_SQUARE = 256,
    PS_ENDCAP_FLAT = 512,
    PS_CORNER_BEVEL = 4096,
    PS_CORNER_SQUARE = 8192
  }

  public enum C_LinkFlags
  {
    LF_END = 1,
    LF_SHORT = 2,
    LF_FILLED = 4,
    LF_INVERTED = 8,
    LF_SolidArrowBorder = 16
  }

  /// <summary>
  /// LNK_BOTH (2) is declared after LNK_LABEL (3); declaration order has no effect, and
  /// Enum.GetValues returns them sorted as 0, 1, 2, 3, 4.
  /// </summary>
  public enum C_LinkIndex
  {
    LNK_START = 0,
    LNK_END = 1,
    LNK_LABEL = 3,
    LNK_BOTH = 2,
    LNK_CENTER = 4
  }

  public enum C_LinkStyle
  {
    LS_NONE = 0,
    LS_RECTANGLE = 1,
    LS_DIAMOND = 2,
    LS_OCTAGON = 3,
    LS_ELLIPSE = 4,
    LS_OPENARROW = 5,
    LS_STEALTHARROW = 6,
    LS_FILLARROW = 7,
    LS_PERLINE = 8,
    LS_PERARROW = 9,
    LS_CROSS = 10
  }

  public enum C_MarkerType
  {
    MCOL_SELECTION = 0,
    MCOL_MULTISELECTION = 1,
    MCOL_POINTS = 2,
    MCOL_FIXEDLINK = 3,
    MCOL_AUTOLINK = 4
  }

  public enum C_Modification
  {
    MOD_OLD = 0,
    MOD_DONTUSEBORDERSIZE = 1,
    MOD_REALCOORDS = 2,
    MOD_NOTEXTCLIP = 4,
    MOD_GROUPCURRENT = 8,
    MOD_HITTHROUGH = 16,
    MOD_RESIZESINGLE = 32,
    MOD_NULLLINKS = 64
  }

  public enum C_MousePointer
  {
    MPTR_DEFAULT = 0,
    MPTR_ARROW = 1,
    MPTR_CROSS = 2,
    MPTR_HBEAM = 3,
    MPTR_ICON = 4,
    MPTR_SIZE = 5,
    MPTR_SIZENESW = 6,
    MPTR_SIZENS = 7,
    MPTR_SIZENWSE = 8,
    MPTR_SIZEWE = 9,
    MPTR_UPARROW = 10,
    MPTR_HOURGLASS = 11,
    MPTR_NODROP = 12,
    MPTR_USER = 15,
    MPTR_MOVE = 16,
    MPTR_SCROLL = 17,
    MPTR_HOTSPOT = 18,
    MPTR_DRAWPEN = 19,
    MPTR_EDSTART = 20,
    MPTR_ROTATEOBJ = 53
  }

  /// <summary>
  /// SCR_BOTH is 3, the OR of SCR_RIGHT and SCR_MIDDLE; the rest are single bits.
  /// </summary>
  public enum C_MouseScrolling
  {
    SCR_NONE = 0,
    SCR_RIGHT = 1,
    SCR_MIDDLE = 2,
    SCR_BOTH = 3,
    SCR_SWITCH = 4,
    SCR_LEFT = 8,
    SCR_LSWITCH = 16,
    SCR_WHEEL = 32,
    SCR_WHEELZOOM = 64
  }

  public enum C_OLEDragMODE
  {
    OLEDragManual = 0,
    OLEDragAutomatic = 1
  }

  public enum C_OLEDropMode
  {
    OLEDropNone = 0,
    OLEDropManual = 1,
    OLEDropAutomatic = 2
  }

  public enum C_ObjMove
  {
    MOVE_NEXT = 0,
    MOVE_PREV = 1,
    MOVE_FIRST = 2,
    MOVE_LAST = 3,
    MOVE_PARENT = 4,
    MOVE_CHILD_FIRST = 5,
    MOVE_CHILD_LAST = 6,
    MOVE_SEL_NEXT = 7,
    MOVE_SEL_PREV = 8,
    MOVE_SEL_FIRST = 10,
    MOVE_SEL_LAST = 11,
    MOVE_CONT_OPENED = 12,
    MOVE_CONT_MAIN = 13,
    MOVE_CONT_FIRST = 14,
    MOVE_CONT_LAST = 15,
    MOVE_OBJ_OPENED = 16
  }

  /// <summary>
  /// Numbers are not consecutive: 13, 17, 18, 20 and 24 to 29 are unassigned, and the polygon
  /// shapes start at 30.
  /// </summary>
  public enum C_ObjectType
  {
    OT_CONTAINER = 0,
    OT_LINE = 1,
    OT_RECTANGLE = 2,
    OT_ROUNDRECT = 3,
    OT_ELLIPSE = 4,
    OT_ARC = 5,
    OT_PIE = 6,
    OT_CHORD = 7,
    OT_POLYLINE = 8,
    OT_POLYGON = 9,
    OT_TEXT = 10,
    OT_BITMAP = 11,
    OT_IMAGE = 12,
    OT_BEZIER = 14,
    OT_POLYPOLYGON = 15,
    OT_SOLIDPICTURE = 16,
    OT_FLOODFILL = 19,
    OT_LINK = 21,
    OT_DIMLINE = 22,
    OT_POLYLINK = 23,
    OT_TRIANGLE = 30,
    OT_DIAMOND = 31,
    OT_PENTAGON = 32,
    OT_STAR = 33,
    OT_HEXAGON = 34,
    OT_OCTAGON = 35
  }

  public enum C_OpenDraw
  {
    OPDR_FULL = 0,
    OPDR_CONTAINER = 1,
    OPDR_HATCHED = 2
  }

  public enum C_PictureDest
  {
    PIC_PICTURE = 0,
    PIC_PICTUREIMAGE = 1,
    PIC_PICTURECLIP = 2,
    PIC_PICTURECURRENT = 3,
    PIC_CHECKCLBFORMATS = 3,
    PIC_BACKPICTURE = 4,
    PIC_FILLPATTERN = 5,
    PIC_MOUSECURSOR = 6
  }

  /// <summary>
  /// All single bits except PICOPT_SOLIDMETAFILES, which is 3, the OR of the two metafile bits.
  /// </summary>
  public enum C_PictureOptions
  {
    PICOPT_SOLIDMETAFILE = 1,
    PICOPT_SOLIDENHMETAFILE = 2,
    PICOPT_SOLIDMETAFILES = 3,
    PICOPT_PICTUREBACKGROUND = 16,
    PICOPT_FULLBACKGROUND = 32,
    PICOPT_STRETCHBRUSH = 64,
    PICOPT_INVERTDXF = 128,
    PICOPT_HIDEINVISIBLE = 256,
    PICOPT_DXFDEFAULTLIMITS = 512,
    PICOPT_DXFVERSION14 = 1024,
    PICOPT_FOXPROFORM = 2048,
    PICOPT_LARGEBRUSH = 4096,
    PICOPT_PICTURECLIP = 8192,
    PICOPT_CONVERTROTATED = 16384
  }

  public enum C_PictureType
  {
    PICTYPE_DEFAULT = 0,
    PICTYPE_BITMAP = 1,
    PICTYPE_METAFILE = 2,
    PICTYPE_ICON = 3,
    PICTYPE_ENHMETAFILE = 4,
    PICTYPE_INTERNAL = 10,
    PICTYPE_DXFFILE = 13,
    PICTYPE_JPGFILE = 14,
    PICTYPE_GIFFILE = 15,
    PICTYPE_PNGFILE = 20
  }

  public enum C_Repaint
  {
    PAINT_NORMAL = 0,
    PAINT_BUFFERED = 1
  }

  /// <summary>
  /// OBJ_CURR_ATTR, OBJ_DEFAULT and OBJ_CURRENT are one value, 4, and 7 to 9 are unassigned.
  /// </summary>
  public enum C_ResHandle
  {
    OBJ_NULL = 0,
    OBJ_CONTAINER = 1,
    OBJ_SELECTED = 2,
    OBJ_SEL_ATTR = 3,
    OBJ_CURR_ATTR = 4,
    OBJ_DEFAULT = 4,
    OBJ_CURRENT = 4,
    OBJ_CONT_MAIN = 5,
    OBJ_IMAGE = 6,
    OBJ_VALID = 10
  }

  public enum C_ScaleUnits
  {
    UNITS_CONTAINER = 0,
    UNITS_TWIPS = 1,
    UNITS_POINTS = 2,
    UNITS_PIXELS = 3,
    UNITS_CHARACTERS = 4,
    UNITS_INCHES = 5,
    UNITS_MILLIMETERS = 6,
    UNITS_CENTIMETERS = 7,
    UNITS_HIMETRIC = 8
  }

  public enum C_ScrollBars
  {
    BAR_NONE = 0,
    BAR_AUTO = 1,
    BAR_ALWAYS = 2,
    BAR_AUTO95 = 3,
    BAR_ALWAYS95 = 4
  }

  /// <summary>
  /// Several members are combinations: SCROLL_BOTH is 1 | 2, SCROLL_RSCROLL is 1 | 4, SCROLL_MDRAG
  /// is 2 | 4, and SCROLL_LSCROLL is 8 | 16, where bits 4 and 16 have no name of their own. Test
  /// with (value &amp; member) == member, since a plain nonzero test with SCROLL_MDRAG also matches
  /// SCROLL_RSCROLL through the shared bit 4.
  /// </summary>
  public enum C_ScrollMouse
  {
    SCROLL_NONE = 0,
    SCROLL_RDRAG = 1,
    SCROLL_MSCROLL = 2,
    SCROLL_BOTH = 3,
    SCROLL_RSCROLL = 5,
    SCROLL_MDRAG = 6,
    SCROLL_LDRAG = 8,
    SCROLL_LSCROLL = 24,
    SCROLL_WHEEL = 32,
    SCROLL_WHEELZOOM = 64
  }

  public enum C_ShadowStyle
  {
    SHAD_NONE = 0,
    SHAD_LIGHT = 1,
    SHAD_NORMAL = 2,
    SHAD_SOLID = 3
  }

  /// <summary>
  /// OS_FILLED and OS_LABELANGLE share bit 64, so which meaning applies cannot come from the value;
  /// 512 is unassigned.
  /// </summary>
  public enum C_StatusFlags
  {
    OS_CURSOR = 1,
    OS_HOTSPOT = 2,
    OS_CLICK = 4,
    OS_WEBURL = 8,
    OS_SELECTED = 16,
    OS_VISIBLE = 32,
    OS_FILLED = 64,
    OS_LABELANGLE = 64,
    OS_FIXEDBORDER = 128,
    OS_RESIZIBLE = 256,
    OS_DBLCLICK = 1024
  }

  public enum C_TextHAlign
  {
    TXT_LEFT = 0,
    TXT_CENTER = 1,
    TXT_RIGHT = 2
  }

  public enum C_TextStyle
  {
    TXT_STANDARD = 0,
    TXT_BOUNDED = 1,
    TXT_MULTILINE = 2,
    TXT_BOXED = 3
  }

  public enum C_TextVAlign
  {
    TXT_TOP = 0,
    TXT_VCENTER = 1,
    TXT_BOTTOM = 2,
    TXT_BASELINE = 3
  }
} 
