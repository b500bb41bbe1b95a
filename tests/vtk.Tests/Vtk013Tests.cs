using Xunit;

namespace vtk.Tests
{
    public class Vtk013Tests
    {
        // Imaging: a gradient filter, created and copied.
        [Fact]
        public void ImageGradient_CallsThroughTheNativeLayer()
        {
            var gradient = new vtkImageGradient();
            gradient.NewInstance();
            gradient.GetClassName();
        }
    }
}
