/* Plain stand-in for the native libraries that the [DllImport] externs of part 014 name
   (vtkIODotNet), which are not available. The build compiles it into libvtkIOStandIn.so,
   and vtkIO.dll.config maps those names to it. Each entry point ignores its arguments: a pointer
   result is a fresh zeroed block, never null, a number is 0 and a void function does nothing.
   Generated from the extern declarations. */
#include <stdlib.h>

#define PTR(name) void *name(void) { return calloc(1, 256); }
#define NUM(name) long name(void) { return 0; }
#define REAL(name) double name(void) { return 0; }
#define NONE(name) void name(void) { }

NONE(_DN_vtkAVSucdReader_DisableAllCellArrays_15)
NONE(_DN_vtkAVSucdReader_DisableAllPointArrays_17)
NONE(_DN_vtkAVSucdReader_EnableAllCellArrays_16)
NONE(_DN_vtkAVSucdReader_EnableAllPointArrays_18)
PTR(_DN_vtkAVSucdReader_GetByteOrderAsString_06)
PTR(_DN_vtkAVSucdReader_GetCellArrayName_10)
NUM(_DN_vtkAVSucdReader_GetCellArrayStatus_12)
PTR(_DN_vtkAVSucdReader_GetClassName_01)
NUM(_DN_vtkAVSucdReader_GetNumberOfCellArrays_08)
NUM(_DN_vtkAVSucdReader_GetNumberOfPointArrays_07)
PTR(_DN_vtkAVSucdReader_GetPointArrayName_09)
NUM(_DN_vtkAVSucdReader_GetPointArrayStatus_11)
PTR(_DN_vtkAVSucdReader_NewInstance_02)
PTR(_DN_vtkAVSucdReader_New_19)
PTR(_DN_vtkAVSucdReader_SafeDownCast_03)
NONE(_DN_vtkAVSucdReader_SetByteOrderToBigEndian_04)
NONE(_DN_vtkAVSucdReader_SetByteOrderToLittleEndian_05)
NONE(_DN_vtkAVSucdReader_SetCellArrayStatus_14)
NONE(_DN_vtkAVSucdReader_SetPointArrayStatus_13)
PTR(_DN_vtkAbstractParticleWriter_GetClassName_01)
PTR(_DN_vtkAbstractParticleWriter_NewInstance_02)
PTR(_DN_vtkAbstractParticleWriter_New_03)
PTR(_DN_vtkAbstractParticleWriter_SafeDownCast)
PTR(_DN_vtkDataObject_SafeDownCast)
PTR(_DN_vtkImageReader2_GetClassName_01)
NUM(_DN_vtkImageReader2_GetFileDimensionality_04)
NUM(_DN_vtkImageReader2_GetHeaderSize_05)
NUM(_DN_vtkImageReader2_GetHeaderSize_06)
PTR(_DN_vtkImageReader2_NewInstance_02)
PTR(_DN_vtkImageReader2_New_07)
PTR(_DN_vtkImageReader2_SafeDownCast_03)
PTR(_DN_vtkObject_SafeDownCast)
NONE(_DN_vtkWriter_EncodeString_03)
PTR(_DN_vtkWriter_GetClassName_01)
PTR(_DN_vtkWriter_NewInstance_02)
PTR(_DN_vtkWriter_New_06)
PTR(_DN_vtkWriter_SafeDownCast)
NONE(_DN_vtkWriter_SetInput_04)
NONE(_DN_vtkWriter_SetInput_05)
