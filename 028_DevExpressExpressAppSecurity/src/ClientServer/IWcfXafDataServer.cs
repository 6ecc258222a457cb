/*
 * Declares the WCF contract through which a client reaches an XPO data server and its security
 * strategy. Data calls carry an XPDictionaryStub with the client's persistent metadata, plus
 * queries or serialized object stubs, and return serializable result wrappers. Other calls cover
 * logon and logoff, permission checks, user identity and the server's security settings. Many
 * parameters and results are typed as base classes, interfaces or object, so each operation lists
 * the concrete types the DataContractSerializer must accept there.
 */
using System.Collections.Generic;
using System.ServiceModel;
using System.Xml.Serialization;
using System.Collections;
using DevExpress.Xpo;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Helpers;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.Metadata;
using DevExpress.Data.Access;
using DevExpress.Xpo.DB.Exceptions;
using DevExpress.ExpressApp.Security.ClientServer.Wcf;
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.Security.ClientServer {
    /// <summary>
    /// Contract-wide known types come from the static GetKnownTypes method on WcfDataServerHelper,
    /// which is read when the contract is built. Types it returns reach every operation in addition
    /// to the per-operation lists below.
    /// </summary>
    [ServiceKnownType("GetKnownTypes", typeof(DevExpress.ExpressApp.Security.ClientServer.Wcf.WcfDataServerHelper))]
    [ServiceContract()]
    public interface IWcfXafDataServer {
        /// <summary>
        /// The listed operator, operand, statement and stub value classes let polymorphic members
        /// inside the queries be deserialized. A derived type missing from this list and from
        /// GetKnownTypes cannot be.
        /// </summary>
        [OperationContract]
        [ServiceKnownType(typeof(XPObjectStub))]
        [ServiceKnownType(typeof(XPStubOperandValue))]
        [ServiceKnownType(typeof(InsertStatement))]
        [ServiceKnownType(typeof(UpdateStatement))]
        [ServiceKnownType(typeof(DeleteStatement))]
        [ServiceKnownType(typeof(ParameterValue))]
        [ServiceKnownType(typeof(QueryOperand))]
        [ServiceKnownType(typeof(QuerySubQueryContainer))]
        [ServiceKnownType(typeof(OperandParameter))]
        [ServiceKnownType(typeof(OperandProperty))]
        [ServiceKnownType(typeof(OperandValue))]
        [ServiceKnownType(typeof(ConstantValue))]
        [ServiceKnownType(typeof(AggregateOperand))]
        [ServiceKnownType(typeof(JoinOperand))]
        [ServiceKnownType(typeof(BinaryOperator))]
        [ServiceKnownType(typeof(BetweenOperator))]
        [ServiceKnownType(typeof(ContainsOperator))]
        [ServiceKnownType(typeof(FunctionOperator))]
        [ServiceKnownType(typeof(GroupOperator))]
        [ServiceKnownType(typeof(InOperator))]
        [ServiceKnownType(typeof(NotOperator))]
        [ServiceKnownType(typeof(NullOperator))]
        [ServiceKnownType(typeof(UnaryOperator))]
        SerializableSecurityObjectResult LoadObjects(XPDictionaryStub dictionary, ObjectStubsQuery[] queries);

        /// <summary>
        /// Objects to delete and objects to save travel as separate stub collections in one
        /// request, together with the locking option and MiddleTierSecurityObject data. Only
        /// XPObjectStub is registered as an extra known type here.
        /// </summary>
        [OperationContract]
        [ServiceKnownType(typeof(XPObjectStub))]
        SerializableSecurityObjectResult CommitObjects(XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption, IEnumerable<MiddleTierSecurityObject> securityObjectsData);

        [OperationContract]
        [ServiceKnownType(typeof(XPObjectStub))]
        [ServiceKnownType(typeof(XPStubOperandValue))]
        [ServiceKnownType(typeof(InsertStatement))]
        [ServiceKnownType(typeof(UpdateStatement))]
        [ServiceKnownType(typeof(DeleteStatement))]
        [ServiceKnownType(typeof(ParameterValue))]
        [ServiceKnownType(typeof(QueryOperand))]
        [ServiceKnownType(typeof(QuerySubQueryContainer))]
        [ServiceKnownType(typeof(OperandParameter))]
        [ServiceKnownType(typeof(OperandProperty))]
        [ServiceKnownType(typeof(OperandValue))]
        [ServiceKnownType(typeof(ConstantValue))]
        [ServiceKnownType(typeof(AggregateOperand))]
        [ServiceKnownType(typeof(JoinOperand))]
        [ServiceKnownType(typeof(BinaryOperator))]
        [ServiceKnownType(typeof(BetweenOperator))]
        [ServiceKnownType(typeof(ContainsOperator))]
        [ServiceKnownType(typeof(FunctionOperator))]
        [ServiceKnownType(typeof(GroupOperator))]
        [ServiceKnownType(typeof(InOperator))]
        [ServiceKnownType(typeof(NotOperator))]
        [ServiceKnownType(typeof(NullOperator))]
        [ServiceKnownType(typeof(UnaryOperator))]
        SerializableSecurityObjectResult GetObjectsByKey(XPDictionaryStub dictionary, GetObjectStubsByKeyQuery[] queries);

        /// <summary>
        /// Unlike the loading calls, this returns a raw jagged object array rather than a security
        /// result wrapper. groupCriteria is sent as a bare CriteriaOperator, which the operator
        /// list also covers, and XPObjectStub is not registered here.
        /// </summary>
        [OperationContract]
        [ServiceKnownType(typeof(XPStubOperandValue))]
        [ServiceKnownType(typeof(InsertStatement))]
        [ServiceKnownType(typeof(UpdateStatement))]
        [ServiceKnownType(typeof(DeleteStatement))]
        [ServiceKnownType(typeof(ParameterValue))]
        [ServiceKnownType(typeof(QueryOperand))]
        [ServiceKnownType(typeof(QuerySubQueryContainer))]
        [ServiceKnownType(typeof(OperandParameter))]
        [ServiceKnownType(typeof(OperandProperty))]
        [ServiceKnownType(typeof(OperandValue))]
        [ServiceKnownType(typeof(ConstantValue))]
        [ServiceKnownType(typeof(AggregateOperand))]
        [ServiceKnownType(typeof(JoinOperand))]
        [ServiceKnownType(typeof(BinaryOperator))]
        [ServiceKnownType(typeof(BetweenOperator))]
        [ServiceKnownType(typeof(ContainsOperator))]
        [ServiceKnownType(typeof(FunctionOperator))]
        [ServiceKnownType(typeof(GroupOperator))]
        [ServiceKnownType(typeof(InOperator))]
        [ServiceKnownType(typeof(NotOperator))]
        [ServiceKnownType(typeof(NullOperator))]
        [ServiceKnownType(typeof(UnaryOperator))]
        object[][] SelectData(XPDictionaryStub dictionary, ObjectStubsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria);

        [OperationContract]
        bool CanLoadCollectionObjects();

        /// <summary>
        /// The owner travels as a single XPObjectStub along with the name in refPropertyName. The
        /// known-type list matches the one on LoadObjects.
        /// </summary>
        [OperationContract]
        [ServiceKnownType(typeof(XPObjectStub))]
        [ServiceKnownType(typeof(XPStubOperandValue))]
        [ServiceKnownType(typeof(InsertStatement))]
        [ServiceKnownType(typeof(UpdateStatement))]
        [ServiceKnownType(typeof(DeleteStatement))]
        [ServiceKnownType(typeof(ParameterValue))]
        [ServiceKnownType(typeof(QueryOperand))]
        [ServiceKnownType(typeof(QuerySubQueryContainer))]
        [ServiceKnownType(typeof(OperandParameter))]
        [ServiceKnownType(typeof(OperandProperty))]
        [ServiceKnownType(typeof(OperandValue))]
        [ServiceKnownType(typeof(ConstantValue))]
        [ServiceKnownType(typeof(AggregateOperand))]
        [ServiceKnownType(typeof(JoinOperand))]
        [ServiceKnownType(typeof(BinaryOperator))]
        [ServiceKnownType(typeof(BetweenOperator))]
        [ServiceKnownType(typeof(ContainsOperator))]
        [ServiceKnownType(typeof(FunctionOperator))]
        [ServiceKnownType(typeof(GroupOperator))]
        [ServiceKnownType(typeof(InOperator))]
        [ServiceKnownType(typeof(NotOperator))]
        [ServiceKnownType(typeof(NullOperator))]
        [ServiceKnownType(typeof(UnaryOperator))]
        SerializableSecurityObjectResult LoadCollectionObjects(XPDictionaryStub dictionary, string refPropertyName, XPObjectStub ownerObject);

        [OperationContract]
        PurgeResult Purge();

        /// <summary>
        /// WCF requires a unique name for each operation, so this overload is published as
        /// LoadDelayedPropertiesAnother while the one below keeps the method name. Renaming either
        /// one breaks clients built against the published names. This form takes one object and
        /// several property names; the other takes many objects and one property.
        /// </summary>
        [OperationContract(Name = "LoadDelayedPropertiesAnother")]
        SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStub theObject, string[] props);

        [OperationContract]
        SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStubCollection objects, string property);

        [OperationContract]
        bool IsParentObjectToSave(XPDictionaryStub dictionary, XPObjectStub theObject);

        [OperationContract]
        bool IsParentObjectToDelete(XPDictionaryStub dictionary, XPObjectStub theObject);

        [OperationContract]
        [ServiceKnownType(typeof(XPObjectStub))]
        SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToSave();

        [OperationContract]
        [ServiceKnownType(typeof(XPObjectStub))]
        SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToDelete();

        [OperationContract]
        string[] GetParentTouchedClassInfos();

        [OperationContract]
        void CreateObjectType(string assemblyName, string typeName);

        /// <summary>
        /// This is a generic command channel: command is a free string and args an untyped object.
        /// Only SprocQuery, SqlQuery and SelectedData, plus the contract-wide known types, can be
        /// sent as args or returned.
        /// </summary>
        [OperationContract]
        [ServiceKnownType(typeof(CommandChannelHelper.SprocQuery))]
        [ServiceKnownType(typeof(CommandChannelHelper.SqlQuery))]
        [ServiceKnownType(typeof(SelectedData))]
        object Do(string command, object args);

        [OperationContract]
        void Logon();

        [OperationContract]
        void Logoff();

        /// <summary>
        /// Both IsGranted overloads carry explicit operation names so WCF can expose them side by
        /// side. The request is typed as IPermissionRequest, so only the three listed request
        /// classes and the contract-wide known types deserialize.
        /// </summary>
        [OperationContract(Name = "IsGranted")]
        [ServiceKnownType(typeof(SerializablePermissionRequest))]
        [ServiceKnownType(typeof(SerializableNavigationPermissionRequest))]
        [ServiceKnownType(typeof(ModelOperationPermissionRequest))]
        bool IsGranted(IPermissionRequest permissionRequest);

        /// <summary>
        /// Answers a whole list of requests in one round trip, using the same known request
        /// classes.
        /// </summary>
        [OperationContract(Name = "IsGrantedFromList")]
        [ServiceKnownType(typeof(SerializablePermissionRequest))]
        [ServiceKnownType(typeof(SerializableNavigationPermissionRequest))]
        [ServiceKnownType(typeof(ModelOperationPermissionRequest))]
        IList<bool> IsGranted(IList<IPermissionRequest> permissionRequests);

        /// <summary>
        /// The id is returned as object, so its runtime type must be serializable and known to the
        /// contract.
        /// </summary>
        [OperationContract]
        object GetUserId();

        [OperationContract]
        string GetUserName();

        /// <summary>
        /// The three enum types are registered so that values of them held in the returned info can
        /// be serialized.
        /// </summary>
        [OperationContract]
        [ServiceKnownType(typeof(AssociationPermissionsMode))]
        [ServiceKnownType(typeof(ObjectAccessModifier))]
        [ServiceKnownType(typeof(InstanceContextMode))]
        SecurityStrategyServerInfo GetSecurityStrategyInfo();

        /// <summary>
        /// The result is a nested sequence of IOperationPermission. Every concrete permission class
        /// that may appear must be listed here or supplied by GetKnownTypes, otherwise serializing
        /// the reply fails.
        /// </summary>
        [OperationContract]
        [ServiceKnownType(typeof(OperationPermissionBase))]
        [ServiceKnownType(typeof(PermissionPolicy))]
        [ServiceKnownType(typeof(IsAdministratorPermission))]
        [ServiceKnownType(typeof(RoleNameOperationPermission))]
        [ServiceKnownType(typeof(ModelOperationPermission))]
        [ServiceKnownType(typeof(TypeOperationPermission))]
        [ServiceKnownType(typeof(TypeOperationStatePermission))]
        [ServiceKnownType(typeof(ObjectOperationPermission))]
        [ServiceKnownType(typeof(ObjectOperationStatePermission))]
        [ServiceKnownType(typeof(MemberOperationPermission))]
        [ServiceKnownType(typeof(MemberOperationStatePermission))]
        [ServiceKnownType(typeof(MemberCriteriaOperationPermission))]
        [ServiceKnownType(typeof(MemberCriteriaOperationStatePermission))]
        [ServiceKnownType(typeof(NavigationOperationStatePermission))]
        IEnumerable<IEnumerable<IOperationPermission>> GetSecurityPermissions();
    }
}
