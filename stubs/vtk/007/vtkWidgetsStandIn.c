/* Plain stand-in for the native libraries that the [DllImport] externs of part 007 name
   (vtkWidgetsCs), which are not available. The build compiles it into libvtkWidgetsStandIn.so,
   and vtkWidgets.dll.config maps those names to it. Each entry point ignores its arguments: a pointer
   result is a fresh zeroed block, never null, a number is 0 and a void function does nothing.
   Generated from the extern declarations. */
#include <stdlib.h>

#define PTR(name) void *name(void) { return calloc(1, 256); }
#define NUM(name) long name(void) { return 0; }
#define REAL(name) double name(void) { return 0; }
#define NONE(name) void name(void) { }

PTR(vtkEvent_Create_26)
PTR(vtkEvent_GetClassName_26)
NUM(vtkEvent_GetModifier_101)
PTR(vtkEvent_NewInstance_26)
PTR(vtkEvent_SafeDownCast_26)
PTR(vtkFocalPlanePointPlacer_Create_106)
PTR(vtkFocalPlanePointPlacer_GetClassName_106)
PTR(vtkFocalPlanePointPlacer_NewInstance_106)
PTR(vtkFocalPlanePointPlacer_SafeDownCast_106)
PTR(vtkHandleWidget_Create_7)
PTR(vtkHandleWidget_GetClassName_7)
PTR(vtkHandleWidget_NewInstance_7)
PTR(vtkHandleWidget_SafeDownCast_7)
NONE(vtkHandleWidget_SetRepresentation_7)
PTR(vtkImageActorPointPlacer_Create_97)
PTR(vtkImageActorPointPlacer_GetClassName_97)
PTR(vtkImageActorPointPlacer_NewInstance_97)
PTR(vtkImageActorPointPlacer_SafeDownCast_97)
NONE(vtkImageActorPointPlacer_SetImageActor_97)
PTR(vtkImageOrthoPlanes_Create_42)
PTR(vtkImageOrthoPlanes_GetClassName_42)
PTR(vtkImageOrthoPlanes_GetPlane_42)
PTR(vtkImageOrthoPlanes_GetTransform_42)
NONE(vtkImageOrthoPlanes_HandlePlaneEvent_42)
PTR(vtkImageOrthoPlanes_NewInstance_42)
NONE(vtkImageOrthoPlanes_ResetPlanes_42)
PTR(vtkImageOrthoPlanes_SafeDownCast_42)
NONE(vtkImageOrthoPlanes_SetPlane_42)
PTR(vtkPolyDataSourceWidget_Create_140)
PTR(vtkPolyDataSourceWidget_GetClassName_140)
PTR(vtkPolyDataSourceWidget_NewInstance_140)
