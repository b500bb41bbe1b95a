using Xunit;

namespace vtk.Tests
{
    public class Vtk011Tests
    {
        // Graphics: a filter whose functions the library imports from its native library.
        [Fact]
        public void RearrangeFields_CallsThroughTheNativeLayer()
        {
            var filter = new vtkRearrangeFields();
            filter.AddOperation("COPY", "SCALARS", "DATA_OBJECT", "POINT_DATA");
            filter.GetClassName();
        }
    }
}
