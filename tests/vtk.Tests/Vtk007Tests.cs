using Xunit;

namespace vtk.Tests
{
    public class Vtk007Tests
    {
        // The implicit-plane wrappers find themselves and their arguments through the wrapper that
        // vtkObjectBase registered for each native object; an unregistered one throws.
        [Fact]
        public void ImplicitPlaneWidget_TakesItsRepresentation()
        {
            var representation = new vtkImplicitPlaneRepresentation();
            representation.SetOrigin(1, 2, 3);
            new vtkImplicitPlaneWidget2().SetRepresentation(representation);
        }
    }
}
