using Xunit;

namespace vtk.Tests
{
    public class Vtk012Tests
    {
        // SafeDownCast and GetClassName go through the generic vtkObject and vtkObjectBase entry points.
        [Fact]
        public void EarthSource_DownCastsAndNamesItsClass()
        {
            var earth = vtkEarthSource.SafeDownCast(new vtkEarthSource());
            Assert.NotNull(earth.GetClassName());
        }
    }
}
