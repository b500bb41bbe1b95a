using System;
using Xunit;

namespace vtk.Tests
{
    public class Vtk016Tests
    {
        // The README's example: a source, a mapper, an actor, a renderer and a render window,
        // joined through the Rendering wrappers and run against the native stand-in (the actor's
        // colour goes through vtkProperty's own native imports). The window's renderer collection then
        // refuses a const wrapper of the renderer, which hands out no mutable pointer.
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
            var constRenderer = new vtkRenderer(renderer.GetNativePointer(), true);
            Assert.Throws<ApplicationException>(() => window.GetRenderers().AddItem(constRenderer));
        }
    }
}
