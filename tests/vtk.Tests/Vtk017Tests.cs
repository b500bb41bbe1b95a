using Xunit;

namespace vtk.Tests
{
    public class Vtk017Tests
    {
        // MapScalarsToColors casts its three arguments (two arrays and a volume property) before the
        // native call.
        [Fact]
        public void ProjectedTetrahedraMapper_MapsScalarsToColors()
        {
            vtkProjectedTetrahedraMapper.MapScalarsToColors(new vtkFloatArray(), new vtkVolumeProperty(), new vtkFloatArray());
        }
    }
}
