using System;
using Xunit;

namespace vtk.Tests
{
    public class Vtk013Tests
    {
        // The smoothing filter checks its own mutable pointer: a const wrapper of it can't be set.
        [Fact]
        public void ImageGaussianSmooth_RefusesSettingsOnAConstWrapper()
        {
            var smooth = new vtkImageGaussianSmooth();
            smooth.SetStandardDeviations(1, 2);
            var constSmooth = new vtkImageGaussianSmooth(smooth.GetNativePointer(), true);
            Assert.Throws<ApplicationException>(() => constSmooth.SetStandardDeviations(1, 2));
        }
    }
}
