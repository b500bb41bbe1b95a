// Plain stand-in for the native VTK layer, part 016: vtkUtils.LibraryName, the native library that the
// OpenGL and GLSL wrappers (vtkGLSLShader, vtkOpenGLTexture, vtkUniformVariables, ...) bind their
// DllImport externs to. The real library is not available; the name is the one vtkRenderingDotNet.cs
// binds NativeMethods to, so both reach the same native stand-in.
namespace vtk
{
    internal static class vtkUtils
    {
        internal const string LibraryName = "vtkRenderingCSharp";
    }
}
