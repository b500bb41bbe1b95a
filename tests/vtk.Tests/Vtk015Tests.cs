using Xunit;

namespace vtk.Tests
{
    public class Vtk015Tests
    {
        // A process group is set up from a controller and takes a process id.
        [Fact]
        public void ProcessGroup_InitializesFromAController()
        {
            var group = new vtkProcessGroup();
            group.Initialize(new vtkDummyController());
            group.AddProcessId(0);
        }
    }
}
