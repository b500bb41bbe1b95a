using Xunit;

namespace vtk.Tests
{
    public class Vtk014Tests
    {
        // IO: a reader's file name and table, and a writer of the library's externs.
        [Fact]
        public void ReaderAndWriter_CallThroughTheNativeLayer()
        {
            var reader = new vtkSESAMEReader();
            reader.SetFileName("table.sesame");
            reader.GetFileName();
            reader.IsValidFile();
            var writer = new vtkWriter();
            writer.SetInput(new vtkPolyData());
        }
    }
}
