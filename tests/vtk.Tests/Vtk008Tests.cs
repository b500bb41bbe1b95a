using Xunit;

namespace vtk.Tests
{
    public class Vtk008Tests
    {
        // Common: an array through the Module1 functions, a transform through the library's own externs.
        [Fact]
        public void FloatArrayAndTransform_CallThroughTheNativeLayer()
        {
            var array = new vtkFloatArray();
            array.SetNumberOfValues(2);
            array.SetValue(0, 1.5f);
            array.GetValue(0);
            var transform = new vtkTransform();
            transform.Identity();
            transform.Translate(1, 2, 3);
        }
    }
}
