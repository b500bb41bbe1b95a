using Xunit;

namespace vtk.Tests
{
    public class Vtk016Tests
    {
        // The README's example: a source, a mapper, an actor, a renderer and a render window,
        // joined through the Rendering wrappers and run against the native stand-in (the actor's
        // colour goes through vtkProperty's own native imports).
        [Fact]
        public void ReadmeExample_RendersASphereThroughTheWrappers()
        {
            var sphere = new vtkSphereSource();
            var mapper = new vtkPolyDataMapper();
            mapper.SetInput(sphere.GetOutput());
            var actor = new vtkLODActor();
            actor.AddLODMapper(mapper);
            actor.GetProperty().SetColor(1, 0, 0);
            var renderer = new vtkRenderer();
            renderer.AddActor(actor);
            renderer.ResetCamera();
            var window = new vtkRenderWindow();
            renderer.SetRenderWindow(window);
            window.GetRenderers().Render();
        }
    }
}
