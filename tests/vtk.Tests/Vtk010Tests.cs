using Xunit;

namespace vtk.Tests
{
    public class Vtk010Tests
    {
        // GenericFiltering: the cutter's contour values.
        [Fact]
        public void GenericCutter_CallsThroughTheNativeLayer()
        {
            var cutter = new vtkGenericCutter();
            cutter.SetNumberOfContours(1);
            cutter.SetValue(0, 0.5);
            cutter.GetValue(0);
        }
    }
}
