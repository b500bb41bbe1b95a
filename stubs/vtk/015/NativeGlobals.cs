// Plain stand-in for the native VTK layer, part 015: fp, the address of the native flag that
// vtkParallelRenderManager.GetDefaultRenderEventPropagation reads. The real library is not available;
// the flag is a zeroed block, so it reads as false.
internal unsafe partial class Module1
{
    internal static readonly void* fp = VtkStandIn.Ptr();
}
