/*
 * Declares the managed interfaces that both create and type the library's native result objects.
 * Where an interface carries a CoClass attribute, C# code can write new FvCircle() and similar;
 * the compiler then creates the named ...Class wrapper, whose own Guid is the class ID passed to
 * COM. Casting a returned object to one of these interfaces asks the native object for the ID in
 * the interface's Guid attribute. Most group interfaces extend a numbered group interface, so one
 * reference reaches every version of Add, Item and Count.
 */
namespace FVDATASLib
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interfaces: each carries its coclass's default interface, and its event interface
    /// where the coclass names one. FvRectangle's class is the managed FvRectangleClass in stubs/;
    /// FvBlobResult's default interface has no IID in this source.
    /// </summary>
    public interface FvBlobResult : IFvBlobResult2
    {
    }

    /// <summary>
    /// FvBlobResultGroup extends IFvBlobResultGroup4, the newest group interface, so this one type
    /// reaches Add3 and Item4 as well as the older members. FvBlobResultGroupClass lists it first
    /// among its interfaces, and new FvBlobResultGroup() builds that class.
    /// </summary>
    [ComImport, Guid("A5912E79-6D6B-40D5-A6AE-64645FDF4DA3"), CoClass(typeof(FvBlobResultGroupClass))]
    public interface FvBlobResultGroup : IFvBlobResultGroup4, _IFvBlobResultGroupEvents_Event
    {
    }

    /// <summary>
    /// FvCircleClass implements this interface and adds GetDataIF, whose int output is the value a
    /// group's SetDataIF takes.
    /// </summary>
    [ComImport, Guid("BFDD2691-C5C8-455A-95F1-AB1D8AB7EF94"), CoClass(typeof(FvCircleClass))]
    public interface FvCircle : IFvCircle, _IFvCircleEvents_Event
    {
    }

    /// <summary>
    /// Through IFvCircleGroup2, this interface reaches both Count declarations that
    /// FvCircleGroupClass implements explicitly. Its Add, _GetData and Item2 work on FvCircle
    /// values.
    /// </summary>
    [ComImport, Guid("86B088C5-D60D-40E2-8D00-BC32C30E0DB3"), CoClass(typeof(FvCircleGroupClass))]
    public interface FvCircleGroup : IFvCircleGroup2, _IFvCircleGroupEvents_Event
    {
    }

    [ComImport, Guid("4270B163-A22E-46F6-880E-32646F5B9332"), CoClass(typeof(FvCountClass))]
    public interface FvCount : IFvCount, _IFvCountEvents_Event
    {
    }

    [ComImport, Guid("D480690F-6DBC-4391-AF99-6C66390EAAB9"), CoClass(typeof(FvCountGroupClass))]
    public interface FvCountGroup : IFvCountGroup2, _IFvCountGroupEvents_Event
    {
    }

    /// <summary>
    /// This Guid differs from the one on FvEdgeResultClass. This one is the interface ID requested
    /// on a cast, and the class's is the class ID used by new FvEdgeResult().
    /// </summary>
    [ComImport, Guid("69EE07A1-A051-11D5-8E38-00024404787B"), CoClass(typeof(FvEdgeResultClass))]
    public interface FvEdgeResult : IFvEdgeResult, _IFvEdgeResultEvents_Event
    {
    }

    /// <summary>
    /// FvEdgeResultGroupClass implements this interface and IFvEdgeResultGroup2 directly. It
    /// exposes Count only through explicit IFvEdgeResultGroup and IFvEdgeResultGroup2 members.
    /// </summary>
    [ComImport, Guid("6B4D4FCF-17B8-463C-A028-AF24F1E791B8"), CoClass(typeof(FvEdgeResultGroupClass))]
    public interface FvEdgeResultGroup : IFvEdgeResultGroup2, _IFvEdgeResultGroupEvents_Event
    {
    }

    [ComImport, Guid("9504A34D-7545-11D5-8E38-00024404787B"), CoClass(typeof(FvEllipseClass))]
    public interface FvEllipse : IFvEllipse, _IFvEllipseEvents_Event
    {
    }

    [ComImport, Guid("5418F7C0-337F-4DAE-A1F9-ABB827352F15"), CoClass(typeof(FvEllipseGroupClass))]
    public interface FvEllipseGroup : IFvEllipseGroup2, _IFvEllipseGroupEvents_Event
    {
    }

    [ComImport, Guid("D2FF3241-1A64-11D6-8E38-00024404787B"), CoClass(typeof(FvHoughResultClass))]
    public interface FvHoughResult : IFvHoughResult, _IFvHoughResultEvents_Event
    {
    }

    [ComImport, Guid("DB985ABC-6763-4314-8C4F-544392A28598"), CoClass(typeof(FvHoughResultGroupClass))]
    public interface FvHoughResultGroup : IFvHoughResultGroup2, _IFvHoughResultGroupEvents_Event
    {
    }

    [ComImport, Guid("7BF31477-0DDC-4188-8C4E-2D4AA66B90FE"), CoClass(typeof(FvLineClass))]
    public interface FvLine : IFvLine, _IFvLineEvents_Event
    {
    }

    [ComImport, Guid("9DA571B4-09B8-440A-9F72-BF7110994278"), CoClass(typeof(FvLineGroupClass))]
    public interface FvLineGroup : IFvLineGroup2, _IFvLineGroupEvents_Event
    {
    }

    [ComImport, Guid("7D05FBFA-37D4-4463-AAD1-E3B4FD4B0373"), CoClass(typeof(FvLineSegmentClass))]
    public interface FvLineSegment : IFvLineSegment, _IFvLineSegmentEvents_Event
    {
    }

    [ComImport, Guid("DC057EB9-2688-4348-AE62-9753511FB7ED"), CoClass(typeof(FvLineSegmentGroupClass))]
    public interface FvLineSegmentGroup : IFvLineSegmentGroup2, _IFvLineSegmentGroupEvents_Event
    {
    }

    [ComImport, Guid("9504A354-7545-11D5-8E38-00024404787B"), CoClass(typeof(FvMovementClass))]
    public interface FvMovement : IFvMovement, _IFvMovementEvents_Event
    {
    }

    /// <summary>
    /// FvPairEdgeResult and FvPairEdgeResultGroup name no event interface, so each consists of its
    /// default interface alone. FvPairEdgeResultGroup also extends the unnumbered
    /// IFvPairEdgeResultGroup rather than a second version.
    /// </summary>
    [ComImport, Guid("00BB7DCB-271E-4D1F-A116-50CC084F382E"), CoClass(typeof(FvPairEdgeResultClass))]
    public interface FvPairEdgeResult : IFvPairEdgeResult
    {
    }

    [ComImport, Guid("862DAEF7-40CE-4E8F-AF6B-33E9F104E75F"), CoClass(typeof(FvPairEdgeResultGroupClass))]
    public interface FvPairEdgeResultGroup : IFvPairEdgeResultGroup
    {
    }

    [ComImport, Guid("4715D161-382E-4F3F-974D-F051D5CD92A0"), CoClass(typeof(FvPointClass))]
    public interface FvPoint : IFvPoint, _IFvPointEvents_Event
    {
    }

    [ComImport, Guid("69CF86C3-8BC3-48C2-A3DF-AF66730393CC"), CoClass(typeof(FvPointGroupClass))]
    public interface FvPointGroup : IFvPointGroup2, _IFvPointGroupEvents_Event
    {
    }

    /// <summary>
    /// There is no CoClass attribute here, so new FvRectangle() does not compile. An instance can
    /// only come from a call that returns one or from casting an existing COM object. The same
    /// holds for FvSearchResult below.
    /// </summary>
    [ComImport, Guid("B6C1CA3E-26B4-450C-B048-B5698AD90A7D")]
    public interface FvRectangle : IFvRectangle
    {
    }

    [ComImport, Guid("52B38CE1-970F-11D5-8E38-00024404787B")]
    public interface FvSearchResult : IFvSearchResult
    {
    }

    /// <summary>
    /// Event interfaces of the coclasses; no events are declared.
    /// </summary>
    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvBlobResultGroupEvents_Event
    {
    }

    /// <summary>
    /// ComVisible(false) keeps these interfaces out of anything exported to COM, and FHidden hides
    /// them from type browsers. They still appear as base interfaces of the coclass interfaces and
    /// the wrapper classes.
    /// </summary>
    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvCircleEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvCircleGroupEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvCountEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvCountGroupEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvEdgeResultEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvEdgeResultGroupEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvEllipseEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvEllipseGroupEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvHoughResultEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvHoughResultGroupEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvLineEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvLineGroupEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvLineSegmentEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvLineSegmentGroupEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvMovementEvents_Event
    {
    }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvPointEvents_Event
    {
    }

    /// <summary>
    /// FvPointGroup inherits this interface, but as with the others, doing so adds nothing a caller
    /// can invoke.
    /// </summary>
    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IFvPointGroupEvents_Event
    {
    }
}
