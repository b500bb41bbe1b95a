// Plain stand-in for the native VTK layer, part 009: the m_Internal entry points (UpCast and the
// per-class native functions) that the wrappers reach through their class. The real native library
// is not available: UpCast hands back a non-null cast object, pointers are fresh non-null handles,
// numbers are 0 and void functions do nothing.
namespace vtk
{
    public partial class vtkCachedStreamingDemandDrivenPipeline
    {
        // The cast object is declared on the opening line of m_Internal.
        internal static class m_Internal { internal class vtkCachedStreamingDemandDrivenPipeline { }
            internal static vtkCachedStreamingDemandDrivenPipeline UpCast(global::System.IntPtr a0) { return new vtkCachedStreamingDemandDrivenPipeline(); }
            internal static global::System.IntPtr vtkCachedStreamingDemandDrivenPipelineGetClassName(global::vtk.vtkCachedStreamingDemandDrivenPipeline.m_Internal.vtkCachedStreamingDemandDrivenPipeline a0) { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkCachedStreamingDemandDrivenPipelineNew() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkCachedStreamingDemandDrivenPipelineNewInstance(global::vtk.vtkCachedStreamingDemandDrivenPipeline.m_Internal.vtkCachedStreamingDemandDrivenPipeline a0) { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkCachedStreamingDemandDrivenPipelineSafeDownCast(global::vtk.vtkObject.m_Internal.vtkObject a0) { return VtkStandIn.Handle(); }
            internal static void vtkCachedStreamingDemandDrivenPipelineSetCacheSize(global::vtk.vtkCachedStreamingDemandDrivenPipeline.m_Internal.vtkCachedStreamingDemandDrivenPipeline a0, int a1) { }
        }
    }

    public partial class vtkCardinalSpline
    {
        // The cast object is declared on the opening line of m_Internal.
        internal static class m_Internal { internal class vtkCardinalSpline { }
            internal static vtkCardinalSpline UpCast(global::System.IntPtr a0) { return new vtkCardinalSpline(); }
            internal static global::System.IntPtr vtkCardinalSplineGetClassName(global::vtk.vtkCardinalSpline.m_Internal.vtkCardinalSpline a0) { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkCardinalSplineNew() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkCardinalSplineNewInstance(global::vtk.vtkCardinalSpline.m_Internal.vtkCardinalSpline a0) { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkCardinalSplineSafeDownCast(global::vtk.vtkObject.m_Internal.vtkObject a0) { return VtkStandIn.Handle(); }
        }
    }

    public partial class vtkSpline
    {
        // The cast object is declared on the opening line of m_Internal.
        internal static class m_Internal { internal class vtkSpline { }
            internal static vtkSpline UpCast(global::System.IntPtr a0) { return new vtkSpline(); }
            internal static void vtkSplineAddPoint(global::vtk.vtkSpline.m_Internal.vtkSpline a0, double a1, double a2) { }
            internal static global::System.IntPtr vtkSplineGetClassName(global::vtk.vtkSpline.m_Internal.vtkSpline a0) { return VtkStandIn.Handle(); }
            internal static int vtkSplineGetNumberOfPoints(global::vtk.vtkSpline.m_Internal.vtkSpline a0) { return default; }
            internal static global::System.IntPtr vtkSplineNew() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkSplineNewInstance(global::vtk.vtkSpline.m_Internal.vtkSpline a0) { return VtkStandIn.Handle(); }
            internal static void vtkSplineRemoveAllPoints(global::vtk.vtkSpline.m_Internal.vtkSpline a0) { }
            internal static void vtkSplineRemovePoint(global::vtk.vtkSpline.m_Internal.vtkSpline a0, double a1) { }
            internal static void vtkSplineSetParametricRange(global::vtk.vtkSpline.m_Internal.vtkSpline a0, double a1, double a2) { }
        }
    }

    public partial class vtkStreamingDemandDrivenPipeline
    {
        // The cast object is declared on the opening line of m_Internal.
        internal static class m_Internal { internal class vtkStreamingDemandDrivenPipeline { }
            internal static vtkStreamingDemandDrivenPipeline UpCast(global::System.IntPtr a0) { return new vtkStreamingDemandDrivenPipeline(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineCONTINUE_EXECUTING() { return VtkStandIn.Handle(); }
            internal static double vtkStreamingDemandDrivenPipelineComputePriority(global::vtk.vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline a0) { return default; }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineEXACT_EXTENT() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineEXTENT_TRANSLATOR() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineFAST_PATH_FOR_TEMPORAL_DATA() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineFAST_PATH_ID_TYPE() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineFAST_PATH_OBJECT_ID() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineFAST_PATH_OBJECT_TYPE() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineGetClassName(global::vtk.vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline a0) { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineGetExtentTranslator(global::vtk.vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline a0, int a1) { return VtkStandIn.Handle(); }
            internal static int vtkStreamingDemandDrivenPipelineGetMaximumNumberOfPieces(global::vtk.vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline a0, int a1) { return default; }
            internal static int vtkStreamingDemandDrivenPipelineGetRequestExactExtent(global::vtk.vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline a0, int a1) { return default; }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineMAXIMUM_NUMBER_OF_PIECES() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineNew() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineNewInstance(global::vtk.vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline a0) { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelinePIECE_BOUNDING_BOX() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelinePRIORITY() { return VtkStandIn.Handle(); }
            internal static int vtkStreamingDemandDrivenPipelinePropagateUpdateExtent(global::vtk.vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline a0, int a1) { return default; }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineREMOVE_ATTRIBUTE_INFORMATION() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineREQUEST_UPDATE_EXTENT() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineREQUEST_UPDATE_EXTENT_INFORMATION() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineSafeDownCast(global::vtk.vtkObject.m_Internal.vtkObject a0) { return VtkStandIn.Handle(); }
            internal static int vtkStreamingDemandDrivenPipelineSetExtentTranslator(global::vtk.vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline a0, int a1, global::vtk.vtkExtentTranslator.m_Internal.vtkExtentTranslator a2) { return default; }
            internal static int vtkStreamingDemandDrivenPipelineSetMaximumNumberOfPieces(global::vtk.vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline a0, int a1, int a2) { return default; }
            internal static int vtkStreamingDemandDrivenPipelineSetRequestExactExtent(global::vtk.vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline a0, int a1, int a2) { return default; }
            internal static int vtkStreamingDemandDrivenPipelineSetSplitUpdateExtent(global::vtk.vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline a0, int a1, int a2, int a3, int a4, int a5) { return default; }
            internal static int vtkStreamingDemandDrivenPipelineSetUpdateExtent(global::vtk.vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline a0, int a1, int a2, int a3, int a4) { return default; }
            internal static int vtkStreamingDemandDrivenPipelineSetUpdateExtentToWholeExtent(global::vtk.vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline a0, int a1) { return default; }
            internal static int vtkStreamingDemandDrivenPipelineSetUpdateTimeStep(global::vtk.vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline a0, int a1, double a2) { return default; }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineTIME_RANGE() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineTIME_STEPS() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineUPDATE_EXTENT() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineUPDATE_EXTENT_INITIALIZED() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineUPDATE_EXTENT_TRANSLATED() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineUPDATE_NUMBER_OF_GHOST_LEVELS() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineUPDATE_NUMBER_OF_PIECES() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineUPDATE_PIECE_NUMBER() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineUPDATE_TIME_STEPS() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineWHOLE_BOUNDING_BOX() { return VtkStandIn.Handle(); }
            internal static global::System.IntPtr vtkStreamingDemandDrivenPipelineWHOLE_EXTENT() { return VtkStandIn.Handle(); }
        }
    }
}
