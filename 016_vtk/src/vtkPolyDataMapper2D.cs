namespace vtk {
    /// <summary>
    /// vtkPolyDataMapper2D - map vtkPolyData to graphics primitives
    /// </summary>
    public class vtkPolyDataMapper2D : vtkMapper2D {
        /// <summary>
        /// Returns a string that represents the name of the object (without
        /// any 'vtk' prefix).  Required by Python.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = m_instance;
            // Every wrapper method first turns m_instance back into its native type with the
            // matching SafeDownCast, which yields null when the native object is not of that type.
            // The null test turns that into an ApplicationException before any native call is
            // made.
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The name is read through the vtkObjectBase entry point, so the checked pointer is
            // widened back to the base type first.
            sbyte* retVal = ((sbyte*)(Module1.vtkObjectBaseGetClassName(((global::vtkObjectBase*)(((void*)(vtkReturn)))))));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            // PtrToStringAnsi copies the characters into a new managed string and gives null for a
            // null pointer. The native buffer is not freed here.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ReturnAsIntPtr);
        }
        /// <summary>
        /// Returns a new instance of the same vtk class as this one.
        /// Used, for example, in prototype classes.  (Should be return type
        /// covariant.)
        /// </summary>
        public unsafe vtkPolyDataMapper2D NewInstance() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // NewInstance is called on the checked native pointer, so the new object takes this
            // object's native class, which may be a subclass of vtkPolyDataMapper2D.
            global::vtkPolyDataMapper2D* retVal = ((global::vtkPolyDataMapper2D*)(Module1.vtkPolyDataMapper2DNewInstance(vtkReturn)));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return new vtkPolyDataMapper2D(ReturnAsIntPtr, false);
        }
        /// <summary>
        /// Casts in two steps. The argument must first be a vtkObject, or an ApplicationException
        /// is thrown, and only then is it narrowed to vtkPolyDataMapper2D. A null o throws
        /// NullReferenceException at GetNativePointer.
        /// </summary>
        public static unsafe vtkPolyDataMapper2D SafeDownCast(vtkObject o) {
            global::vtkObject* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = ((vtkObjectBase)(o)).GetNativePointer();
            vtkReturn = Module1.vtkObjectSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkObject*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPolyDataMapper2D* retVal = ((global::vtkPolyDataMapper2D*)(Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(((void*)(vtkReturn)))))));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return new vtkPolyDataMapper2D(ReturnAsIntPtr, false);
        }
        /// <summary>
        /// Specify the input data to map.
        /// </summary>
        public unsafe void SetInput(vtkPolyData @in) {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::vtkPolyData* vtkinvar0;
            global::System.IntPtr thisPointer0;
            // The argument is resolved and type-checked before this object. A wrongly typed @in
            // therefore throws before the mapper is touched, and the mapper changes only in the
            // final native call. A null @in throws NullReferenceException here, so the input
            // cannot be cleared through this method.
            global::System.IntPtr thisPointer = ((vtkObjectBase)(@in)).GetNativePointer();
            vtkinvar0 = Module1.vtkPolyDataSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyData*)(((void*)(vtkinvar0)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            thisPointer0 = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer0.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkPolyDataMapper2DSetInput(vtkReturn, vtkinvar0);
        }
        /// <summary>
        /// Specify the input data to map.
        /// </summary>
        public unsafe vtkPolyData GetInput() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPolyData* retVal = ((global::vtkPolyData*)(Module1.vtkPolyDataMapper2DGetInput(vtkReturn)));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return new vtkPolyData(ReturnAsIntPtr, false);
        }
        /// <summary>
        /// Specify a lookup table for the mapper to use.
        /// </summary>
        public unsafe void SetLookupTable(vtkScalarsToColors lut) {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::vtkScalarsToColors* vtkinvar0;
            global::System.IntPtr thisPointer0;
            // Same order as SetInput: lut must be a vtkScalarsToColors and is checked before this
            // object. A null lut throws NullReferenceException here.
            global::System.IntPtr thisPointer = ((vtkObjectBase)(lut)).GetNativePointer();
            vtkinvar0 = Module1.vtkScalarsToColorsSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkScalarsToColors*)(((void*)(vtkinvar0)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            thisPointer0 = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer0.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkPolyDataMapper2DSetLookupTable(vtkReturn, vtkinvar0);
        }
        /// <summary>
        /// Specify a lookup table for the mapper to use.
        /// </summary>
        public unsafe vtkScalarsToColors GetLookupTable() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkScalarsToColors* retVal = ((global::vtkScalarsToColors*)(Module1.vtkPolyDataMapper2DGetLookupTable(vtkReturn)));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return new vtkScalarsToColors(ReturnAsIntPtr, false);
        }
        /// <summary>
        /// Control how the mapper works with scalar point/cell data
        /// "ColorMode" refers to how scalars  are handled.  By default,
        /// ColorModeToDefault is set to use unsigned char scalar values
        /// directly to color objects. However, both points and
        /// cells can have scalar values, and three ways are offered to
        /// manipulate the color map: DefaultColorModel maps unsigned char
        /// colors directly; MapScalarsColorMode maps all scalars (and in
        /// particular uses the lookup table).
        /// </summary>
        public unsafe void SetColorModeToDefault() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The mode is kept by the native mapper, and GetColorModeAsString reads it back as
            // text.
            Module1.vtkPolyDataMapper2DSetColorModeToDefault(vtkReturn);
        }
        /// <summary>
        /// Control how the mapper works with scalar point/cell data
        /// "ColorMode" refers to how scalars  are handled.  By default,
        /// ColorModeToDefault is set to use unsigned char scalar values
        /// directly to color objects. However, both points and
        /// cells can have scalar values, and three ways are offered to
        /// manipulate the color map: DefaultColorModel maps unsigned char
        /// colors directly; MapScalarsColorMode maps all scalars (and in
        /// particular uses the lookup table).
        /// </summary>
        public unsafe void SetColorModeToMapScalars() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkPolyDataMapper2DSetColorModeToMapScalars(vtkReturn);
        }
        /// <summary>
        /// Return the method of coloring scalar data as a string.
        /// </summary>
        public unsafe string GetColorModeAsString() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The returned text is copied into a managed string on the next lines.
            sbyte* retVal = ((sbyte*)(Module1.vtkPolyDataMapper2DGetColorModeAsString(vtkReturn)));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ReturnAsIntPtr);
        }
        /// <summary>
        /// Control how the filter works with scalar point/cell data
        /// and the mapper. "ScalarMode" refers to whether point or cell
        /// data are used to color the geometry being rendered. By
        /// default, pointdata scalars are used unless there are none,
        /// in which case celldata scalars are used. The user has the
        /// option of using either point or cell scalar data exclusively.
        /// This is true whether the input to this filter is a vtkDataSet
        /// or vtkCompositeData.  This flag has a different effect on one
        /// or the other (mapper vs filter).  When the flag is off, the
        /// mapper gets point data when there is any, and cell data otherwise
        /// (cell scalars).  If cell attributes are desired, the type of
        /// attribute (only scalars for now) also needs to be specified.
        /// When the flag is on, the mapper is forced to use cell data
        /// (therefore ignoring the point data).  In that case also, the
        /// attribute type needs to be specified (scalar for example).
        /// </summary>
        public unsafe void SetScalarModeToDefault() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Each scalar-mode setter only forwards to its matching native setter, with no
            // managed-side state.
            Module1.vtkPolyDataMapper2DSetScalarModeToDefault(vtkReturn);
        }
        /// <summary>
        /// Control how the filter works with scalar point/cell data
        /// and the mapper. "ScalarMode" refers to whether point or cell
        /// data are used to color the geometry being rendered. By
        /// default, pointdata scalars are used unless there are none,
        /// in which case celldata scalars are used. The user has the
        /// option of using either point or cell scalar data exclusively.
        /// This is true whether the input to this filter is a vtkDataSet
        /// or vtkCompositeData.  This flag has a different effect on one
        /// or the other (mapper vs filter).  When the flag is off, the
        /// mapper gets point data when there is any, and cell data otherwise
        /// (cell scalars).  If cell attributes are desired, the type of
        /// attribute (only scalars for now) also needs to be specified.
        /// When the flag is on, the mapper is forced to use cell data
        /// (therefore ignoring the point data).  In that case also, the
        /// attribute type needs to be specified (scalar for example).
        /// </summary>
        public unsafe void SetScalarModeToUsePointData() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkPolyDataMapper2DSetScalarModeToUsePointData(vtkReturn);
        }
        /// <summary>
        /// Control how the filter works with scalar point/cell data
        /// and the mapper. "ScalarMode" refers to whether point or cell
        /// data are used to color the geometry being rendered. By
        /// default, pointdata scalars are used unless there are none,
        /// in which case celldata scalars are used. The user has the
        /// option of using either point or cell scalar data exclusively.
        /// This is true whether the input to this filter is a vtkDataSet
        /// or vtkCompositeData.  This flag has a different effect on one
        /// or the other (mapper vs filter).  When the flag is off, the
        /// mapper gets point data when there is any, and cell data otherwise
        /// (cell scalars).  If cell attributes are desired, the type of
        /// attribute (only scalars for now) also needs to be specified.
        /// When the flag is on, the mapper is forced to use cell data
        /// (therefore ignoring the point data).  In that case also, the
        /// attribute type needs to be specified (scalar for example).
        /// </summary>
        public unsafe void SetScalarModeToUseCellData() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkPolyDataMapper2DSetScalarModeToUseCellData(vtkReturn);
        }
        /// <summary>
        /// Control how the filter works with scalar point/cell data
        /// and the mapper. "ScalarMode" refers to whether point or cell
        /// data are used to color the geometry being rendered. By
        /// default, pointdata scalars are used unless there are none,
        /// in which case celldata scalars are used. The user has the
        /// option of using either point or cell scalar data exclusively.
        /// This is true whether the input to this filter is a vtkDataSet
        /// or vtkCompositeData.  This flag has a different effect on one
        /// or the other (mapper vs filter).  When the flag is off, the
        /// mapper gets point data when there is any, and cell data otherwise
        /// (cell scalars).  If cell attributes are desired, the type of
        /// attribute (only scalars for now) also needs to be specified.
        /// When the flag is on, the mapper is forced to use cell data
        /// (therefore ignoring the point data).  In that case also, the
        /// attribute type needs to be specified (scalar for example).
        /// </summary>
        public unsafe void SetScalarModeToUsePointFieldData() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // With a field-data scalar mode, the array used for colouring is chosen through one of
            // the ColorByArrayComponent overloads below.
            Module1.vtkPolyDataMapper2DSetScalarModeToUsePointFieldData(vtkReturn);
        }
        /// <summary>
        /// Control how the filter works with scalar point/cell data
        /// and the mapper. "ScalarMode" refers to whether point or cell
        /// data are used to color the geometry being rendered. By
        /// default, pointdata scalars are used unless there are none,
        /// in which case celldata scalars are used. The user has the
        /// option of using either point or cell scalar data exclusively.
        /// This is true whether the input to this filter is a vtkDataSet
        /// or vtkCompositeData.  This flag has a different effect on one
        /// or the other (mapper vs filter).  When the flag is off, the
        /// mapper gets point data when there is any, and cell data otherwise
        /// (cell scalars).  If cell attributes are desired, the type of
        /// attribute (only scalars for now) also needs to be specified.
        /// When the flag is on, the mapper is forced to use cell data
        /// (therefore ignoring the point data).  In that case also, the
        /// attribute type needs to be specified (scalar for example).
        /// </summary>
        public unsafe void SetScalarModeToUseCellFieldData() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkPolyDataMapper2DSetScalarModeToUseCellFieldData(vtkReturn);
        }
        /// <summary>
        /// When ScalarMode is set to UsePointFieldData or UseFieldData,
        /// you can specify which array to use for coloring with
        /// these convenience methods.
        /// </summary>
        public unsafe void ColorByArrayComponent(string arrayName, int component) {
            sbyte* vtkinvar0;
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr thisPointer0;
            // StringToHGlobalAnsi makes an unmanaged ANSI copy of arrayName, which FreeHGlobal
            // releases at the end of this method. The native call therefore must not hold on to
            // this pointer after it returns.
            global::System.IntPtr thisPointer = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(arrayName);
            vtkinvar0 = ((sbyte*)(thisPointer.ToPointer()));
            thisPointer0 = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer0.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The name and component are forwarded unchanged; no range check on component is made
            // here.
            Module1.vtkPolyDataMapper2DColorByArrayComponent(vtkReturn, vtkinvar0, component);
            arrayName.Remove(0, arrayName.Length);
            global::System.IntPtr retString;
            retString = new System.IntPtr(((void*)(vtkinvar0)));
            arrayName.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(retString));
            global::System.IntPtr stringFreePtr;
            stringFreePtr = ((global::System.IntPtr)(((void*)(vtkinvar0))));
            // Pairs with StringToHGlobalAnsi above. Memory from that call must be released with
            // FreeHGlobal and no other allocator.
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(stringFreePtr);
        }
        /// <summary>
        /// When ScalarMode is set to UsePointFieldData or UseFieldData,
        /// you can specify which array to use for coloring with
        /// these convenience methods.
        /// </summary>
        public unsafe void ColorByArrayComponent(int arrayNum, int component) {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Selects the array by number rather than by name. Neither arrayNum nor component is
            // range-checked on the managed side.
            Module1.vtkPolyDataMapper2DColorByArrayComponent(vtkReturn, arrayNum, component);
        }
        public unsafe string GetArrayName() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* retVal = ((sbyte*)(Module1.vtkPolyDataMapper2DGetArrayName(vtkReturn)));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ReturnAsIntPtr);
        }
        public unsafe int GetArrayId() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            int retVal = Module1.vtkPolyDataMapper2DGetArrayId(vtkReturn);
            return retVal;
        }
        public unsafe int GetArrayAccessMode() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            int retVal = Module1.vtkPolyDataMapper2DGetArrayAccessMode(vtkReturn);
            return retVal;
        }
        public unsafe int GetArrayComponent() {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            int retVal = Module1.vtkPolyDataMapper2DGetArrayComponent(vtkReturn);
            return retVal;
        }
        public unsafe vtkUnsignedCharArray MapScalars(double alpha) {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // alpha is forwarded unchanged, with no range check in this wrapper.
            global::vtkUnsignedCharArray* retVal = ((global::vtkUnsignedCharArray*)(Module1.vtkPolyDataMapper2DMapScalars(vtkReturn, alpha)));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return new vtkUnsignedCharArray(ReturnAsIntPtr, false);
        }
        /// <summary>
        /// Make a shallow copy of this mapper.
        /// </summary>
        public unsafe void ShallowCopy(vtkAbstractMapper m) {
            global::vtkPolyDataMapper2D* vtkReturn;
            global::vtkAbstractMapper* vtkinvar0;
            global::System.IntPtr thisPointer0;
            // m only has to be a vtkAbstractMapper, not a vtkPolyDataMapper2D. It is checked
            // before this object, and a null m throws NullReferenceException here.
            global::System.IntPtr thisPointer = ((vtkObjectBase)(m)).GetNativePointer();
            vtkinvar0 = Module1.vtkAbstractMapperSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkAbstractMapper*)(((void*)(vtkinvar0)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            thisPointer0 = m_instance;
            vtkReturn = Module1.vtkPolyDataMapper2DSafeDownCast(((global::vtkObjectBase*)(thisPointer0.ToPointer())));
            if ((((global::vtkPolyDataMapper2D*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkPolyDataMapper2DShallowCopy(vtkReturn, vtkinvar0);
        }
        /// <summary>
        /// Instantiate object with NULL input.
        /// </summary>
        public unsafe vtkPolyDataMapper2D() : 
                base(false) {
            // createdOK stays false if vtkPolyDataMapper2DNew or SetNativePointer throws. The
            // finally block then disposes this partly built wrapper before the exception leaves
            // the constructor.
            bool createdOK = false;
            try {
                global::System.IntPtr tmp = new System.IntPtr(((void*)(Module1.vtkPolyDataMapper2DNew())));
                base.SetNativePointer(tmp);
                createdOK = true;
            }
            finally {
                if ((createdOK != true)) {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// Creates no native object; donothing is passed to the base constructor as is.
        /// </summary>
        public vtkPolyDataMapper2D(bool donothing) : 
                base(donothing) {
        }
        /// <summary>
        /// Wraps an existing native pointer. Every method here that returns a native object builds
        /// its result through this constructor with bConst false.
        /// </summary>
        public vtkPolyDataMapper2D(global::System.IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        private void XXXVTKCLEANERXXX() {
        }
        /// <summary>
        /// a is passed to the base unchanged on both paths. The finally makes base.Dispose(true)
        /// run even if the step inside try throws.
        /// </summary>
        protected override void Dispose(bool a) {
            if (a) {
                try {
                }
                finally {
                    base.Dispose(true);
                }
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
