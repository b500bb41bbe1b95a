// Plain stand-in for the native VTK layer, part 011: the name of the native library that the Graphics
// wrappers below import their functions from. The real library is not available; the build maps this
// name to the generated stand-in library (vtkGraphicsStandIn.c).
namespace vtk
{
    public partial class vtkRearrangeFields { private const string VTKDOTNET_NATIVE_LIB_NAME = "vtkGraphicsDotNet"; }
    public partial class vtkRectangularButtonSource { private const string VTKDOTNET_NATIVE_LIB_NAME = "vtkGraphicsDotNet"; }
    public partial class vtkRectilinearGridClip { private const string VTKDOTNET_NATIVE_LIB_NAME = "vtkGraphicsDotNet"; }
    public partial class vtkRectilinearGridGeometryFilter { private const string VTKDOTNET_NATIVE_LIB_NAME = "vtkGraphicsDotNet"; }
    public partial class vtkRectilinearGridToTetrahedra { private const string VTKDOTNET_NATIVE_LIB_NAME = "vtkGraphicsDotNet"; }
    public partial class vtkRectilinearSynchronizedTemplates { private const string VTKDOTNET_NATIVE_LIB_NAME = "vtkGraphicsDotNet"; }
}
