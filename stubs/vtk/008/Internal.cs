// Plain stand-in for the native VTK layer, part 008: the m_Internal entry points (UpCast) of vtkObject and
// vtkExtentTranslator, which the wrappers of later parts reach through these classes. The real native
// library is not available: UpCast hands back a non-null cast object. Each class is opened on the line
// of its namespace, so that the stand-in generator still declares the native structs of the same names.
namespace vtk { public partial class vtkExtentTranslator {
        // The cast object is declared on the opening line of m_Internal.
        public static class m_Internal { public class vtkExtentTranslator { }
            public static vtkExtentTranslator UpCast(global::System.IntPtr a0) { return new vtkExtentTranslator(); }
        }
} }

namespace vtk { public partial class vtkObject {
        // The cast object is declared on the opening line of m_Internal.
        public static class m_Internal { public class vtkObject { }
            public static vtkObject UpCast(global::System.IntPtr a0) { return new vtkObject(); }
        }
} }
