using Xunit;

namespace vtk.Tests
{
    public class Vtk009Tests
    {
        // Filtering: a poly data's cell arrays, and the cell data that the library's externs create.
        [Fact]
        public void PolyDataAndCellData_CallThroughTheNativeLayer()
        {
            var polyData = new vtkPolyData();
            polyData.GetPolys();
            var cellData = new vtkCellData();
            cellData.NewInstance();
        }
    }
}
