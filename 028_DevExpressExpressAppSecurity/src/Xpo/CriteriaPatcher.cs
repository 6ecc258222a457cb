/*
 * Rewrites an XPO filter so that the properties, collections and joins it touches also carry the
 * select criteria that security rules give for them. CriteriaPatcher walks the criteria tree. It
 * resolves property paths against the class in currentState and keeps enclosing classes in
 * stateStack, which "^." prefixes, aggregates and joins push and pop. Criteria found along each
 * member path are held per class in a SecurityCriteriaStorage. They are ANDed onto the nearest
 * group operand, aggregate or join condition, or onto the whole result, and are then cleared.
 * TopLevelPropertiesPrefixer re-roots a member's criteria onto the path that led to that member.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using DevExpress.Data.Filtering;
using System.Diagnostics;
using DevExpress.Data.Filtering.Exceptions;
using DevExpress.Data.Filtering.Helpers;
using DevExpress.Xpo.Metadata.Helpers;
using DevExpress.Xpo.Metadata;
using DevExpress.ExpressApp.Utils;
using DevExpress.Xpo;
using DevExpress.Xpo.Exceptions;
namespace DevExpress.ExpressApp.Security.Xpo {
	/// <summary>
	/// Holds pending criteria per class until a caller ANDs them into the filter. A null value
	/// means nothing is pending, whether the entry was never set or was cleared.
	/// </summary>
	public class SecurityCriteriaStorage {
		private Dictionary<XPClassInfo, CriteriaOperator> dictionaryCriteriaForPatch =
			new Dictionary<XPClassInfo, CriteriaOperator>();
		public CriteriaOperator GetExpression(XPClassInfo classInfo) {
			CriteriaOperator res;
			dictionaryCriteriaForPatch.TryGetValue(classInfo, out res);
			return res;
		}
		/// <summary>
		/// The first criteria for a class is stored as given. A later, different instance is ANDed
		/// onto it. Adding the very same instance again changes nothing, so the condition is not
		/// duplicated.
		/// </summary>
		public void AddExpression(XPClassInfo classInfo, CriteriaOperator criteriaOperator) {
			CriteriaOperator val;
			if(!dictionaryCriteriaForPatch.TryGetValue(classInfo, out val)) {
				dictionaryCriteriaForPatch.Add(classInfo, criteriaOperator);
				return;
			}
			if(!ReferenceEquals(dictionaryCriteriaForPatch[classInfo], criteriaOperator)) {
				dictionaryCriteriaForPatch[classInfo] = dictionaryCriteriaForPatch[classInfo] & criteriaOperator;
			}
		}
		/// <summary>
		/// Leaves an entry holding null instead of removing it. A later AddExpression then finds
		/// the entry and ANDs onto that null value.
		/// </summary>
		public void ClearExpression(XPClassInfo classInfo) {
			CriteriaOperator val;
			if(!dictionaryCriteriaForPatch.TryGetValue(classInfo, out val)) {
				dictionaryCriteriaForPatch.Add(classInfo, null);
				return;
			}
			dictionaryCriteriaForPatch[classInfo] = null;
		}
	}
	/// <summary>
	/// Each instance keeps its storage and state stack across visits, starting from the class
	/// passed to the constructor.
	/// </summary>
	public class CriteriaPatcher : DevExpress.Data.Filtering.Helpers.ClientCriteriaLazyPatcherBase.AggregatesCommonProcessingBase, ISecurityCriteriaPatcher {
		/// <summary>
		/// Marks one step up to an enclosing class. GetParentOperatorPrefix strips it two
		/// characters at a time.
		/// </summary>
		private const string parentOperatorPrefix = "^.";
		private readonly SecurityContext securityContext;
		/// <summary>
		/// The class against which property names are resolved right now. Joins, aggregates and
		/// "^." prefixes change it, and finally blocks restore it.
		/// </summary>
		private XPClassInfo currentState;
		private SecurityCriteriaStorage securityCriteriaStorage = new SecurityCriteriaStorage();
		/// <summary>
		/// Enclosing classes, innermost on top. "^." pops from it, while joins and aggregate paths
		/// push onto it.
		/// </summary>
		private readonly Stack<XPClassInfo> stateStack = new Stack<XPClassInfo>();
		public CriteriaPatcher(XPClassInfo currentClassInfo, SecurityContext securityContext) {
			currentState = currentClassInfo;
			this.securityContext = securityContext;
		}
		/// <summary>
		/// Null input gives null. After the walk, criteria still pending for the starting class are
		/// ANDed onto the whole result. This covers properties that lie outside any group operand.
		/// </summary>
		CriteriaOperator ISecurityCriteriaPatcher.Process(CriteriaOperator input) {
			CriteriaOperator processedCriteria = null;
			if(!ReferenceEquals(input, null)) {
                processedCriteria = Process(input);
                processedCriteria = PatchCriteriaFromStorage(processedCriteria);
            }
            return processedCriteria;
        }
		public override CriteriaOperator Visit(OperandValue theOperand) {
			return theOperand;
		}
		public override CriteriaOperator Visit(BinaryOperator theOperator) {
			if(ReferenceEquals(theOperator, null)) {
				return null;
			}
			// Binary, unary, between, function and in operators do not consume pending criteria.
			// It stays in storage for the enclosing group or for the final step of Process.
			CriteriaOperator left = Process(theOperator.LeftOperand);
			CriteriaOperator right = Process(theOperator.RightOperand);
			return NewIfDifferent(theOperator, left, right);
		}
		public override CriteriaOperator Visit(UnaryOperator theOperator) {
			if(ReferenceEquals(theOperator, null)) {
				return null;
			}
			CriteriaOperator operand = Process(theOperator.Operand);
			return NewIfDifferent(theOperator, operand);
		}
		public override CriteriaOperator Visit(JoinOperand theOperand) {
			if(ReferenceEquals(theOperand, null)) {
				return null;
			}
			XPClassInfo cinfo;
			// Resolves the join type by full or short name relative to the current class. An
			// unknown name throws.
			if(!MemberInfoCollection.TryResolveTypeAlsoByShortName(theOperand.JoinTypeName, currentState, out cinfo)) {
				throw new CannotResolveClassInfoException(string.Empty, theOperand.JoinTypeName);
			}
			XPClassInfo theCurrentState = cinfo;
			// The join's condition is resolved against the joined class. The outer class is pushed
			// so that "^." inside the join can reach it.
			stateStack.Push(currentState);
			currentState = theCurrentState;
			try {
				// Passing true makes the condition absorb the joined class's pending criteria or,
				// if none is pending, its object-level select filter. The aggregated expression is
				// processed only to gather its criteria, and the original expression is kept in
				// the result.
				CriteriaOperator condition = ProcessConditionAndAggregatedExpression(theOperand, true);
				return NewIfDifferent(theOperand, condition, theOperand.AggregatedExpression);
			}
			finally {
				currentState = stateStack.Pop();
			}
		}
		public override CriteriaOperator Visit(BetweenOperator theOperator) {
			if(ReferenceEquals(theOperator, null)) {
				return null;
			}
			CriteriaOperator test = Process(theOperator.TestExpression);
			CriteriaOperator begin = Process(theOperator.BeginExpression);
			CriteriaOperator end = Process(theOperator.EndExpression);
			return NewIfDifferent(theOperator, test, begin, end);
		}
		public override CriteriaOperator Visit(FunctionOperator theOperator) {
			if(ReferenceEquals(theOperator, null)) {
				return null;
			}
			IList<CriteriaOperator> processedOperands = theOperator.Operands.Select(operand => Process(operand)).ToList();
			return NewIfDifferent(theOperator, processedOperands);
		}
		public override CriteriaOperator Visit(InOperator theOperator) {
			if(ReferenceEquals(theOperator, null)) {
				return null;
			}
			CriteriaOperator loe = Process(theOperator.LeftOperand);
			IList<CriteriaOperator> processedOperands = theOperator.Operands.Select(operand => Process(operand)).ToList();
			return NewIfDifferent(theOperator, loe, processedOperands);
		}
		public override CriteriaOperator Visit(GroupOperator theOperator) {
			if(ReferenceEquals(theOperator, null)) {
				return null;
			}
			// Each operand absorbs, then clears, the criteria its own properties left for the
			// current class. In an OR, this keeps a member's restriction on the branch that uses
			// the member instead of narrowing the whole group.
			IList<CriteriaOperator> processedOperands = theOperator.Operands.Select(operand => PatchCriteriaFromStorage(Process(operand))).ToList();
			return NewIfDifferent(theOperator, processedOperands);
		}
		public override CriteriaOperator Visit(OperandProperty theOperand) {
			if(ReferenceEquals(theOperand, null)) {
				return null;
			}
			// Records the classes stepped out of by "^." so they can be re-entered afterwards.
			Stack<XPClassInfo> localStateStack = new Stack<XPClassInfo>();
			XPClassInfo baseState = currentState;
			string propertyName = theOperand.PropertyName;
			// Example: for "^.^.Name" with current class C and a stack holding A on top of B,
			// currentState becomes B, the prefix is "^.^." and the remaining name is "Name".
			StringBuilder prefix = GetParentOperatorPrefix(propertyName, localStateStack);
			propertyName = propertyName.Substring(prefix.Length);
			try {
				MemberInfoCollection membersForCheck = CreateMemberInfoCollection(propertyName);
                // The property itself is returned unchanged. Its criteria are stored under
                // baseState, the class where it appeared, for the enclosing group or the top level
                // to apply. No state is pushed because nothing is nested inside a plain property.
                CriteriaOperator criteriaForPatch = PatchCriteriaByMemberInfoCollection(prefix, membersForCheck, false);
                securityCriteriaStorage.AddExpression(baseState, criteriaForPatch);
                return theOperand;
			}
			finally {
				// Re-enters the classes left by the prefixes, so stateStack and currentState end
				// as they were before.
				UpdateStateStack(localStateStack);
			}
		}
		public override CriteriaOperator Visit(AggregateOperand theOperand) {
			if(ReferenceEquals(theOperand, null)) {
				return null;
			}
			// Only the condition is rewritten. The collection property and the aggregated
			// expression stay as given.
			CriteriaOperator realCondition = ProcessAggregateOperand(theOperand);
			return NewIfDifferent(theOperand, theOperand.CollectionProperty, theOperand.AggregatedExpression, realCondition);
		}
		/// <summary>
		/// Prefers criteria already pending for the current class, which is consumed and cleared.
		/// Only when none is pending does it add the class's object-level select filter, if a rule
		/// supplies one.
		/// </summary>
		private CriteriaOperator PatchConditionWithCurrentStateExpression(CriteriaOperator condition) {
			if(ReferenceEquals(securityCriteriaStorage.GetExpression(currentState), null)) {
				CriteriaOperator selectExpression;
				if(TryGetObjectCriteria(currentState, out selectExpression)) {
					condition &= selectExpression;
				}
			} else {
				condition = PatchCriteriaFromStorage(condition);
			}
			return condition;
		}
		private CriteriaOperator ProcessAggregateOperand(AggregateOperand theOperand) {
			Stack<XPClassInfo> localStateStack = new Stack<XPClassInfo>();
			StringBuilder prefix = new StringBuilder();
			XPClassInfo baseState = currentState;
			string collectionPropertyName = null;
			// An aggregate without a collection property keeps an empty prefix and a null member
			// collection.
			if(!ReferenceEquals(theOperand.CollectionProperty, null) && !string.IsNullOrEmpty(theOperand.CollectionProperty.PropertyName)) {
				collectionPropertyName = theOperand.CollectionProperty.PropertyName;
				prefix = GetParentOperatorPrefix(collectionPropertyName, localStateStack);
				collectionPropertyName = collectionPropertyName.Substring(prefix.Length);
			}
			CriteriaOperator processedCondition = theOperand.Condition;
			try {
				MemberInfoCollection propertyNameMemberCollection = CreateMemberInfoCollection(collectionPropertyName);
				// If the path has a system member or a member of a system class, or a free
				// aggregate sits on a system class, the condition is returned unprocessed.
				if(!IsSystemMemberInfoCollection(propertyNameMemberCollection, baseState)) {
					CriteriaOperator criteriaForPatch = null;
					if(propertyNameMemberCollection != null) {
						// Pushes each class along the collection path so "^." in the condition can
						// climb back along it. The condition is then resolved against the
						// collection's element type. For "Orders" on class C, C is pushed and
						// currentState becomes the element class of Orders.
						criteriaForPatch = PatchCriteriaByMemberInfoCollection(prefix, propertyNameMemberCollection, true);
						currentState = propertyNameMemberCollection[propertyNameMemberCollection.Count - 1].CollectionElementType;
					}
					processedCondition = ProcessConditionAndAggregatedExpression(theOperand, propertyNameMemberCollection);
					// Criteria for the collection path itself belong to the outer class and wait
					// there for the enclosing group or the top level.
					securityCriteriaStorage.AddExpression(baseState, criteriaForPatch);
				}
			}
			finally {
				UpdateStateStack(localStateStack);
			}
			return processedCondition;
		}
		/// <summary>
		/// Undoes GetParentOperatorPrefix in reverse order. Each step pushes the current class back
		/// onto stateStack and re-enters the class saved locally.
		/// </summary>
		private void UpdateStateStack(Stack<XPClassInfo> localStateStack) {
			while(localStateStack.Count > 0) {
				stateStack.Push(currentState);
				currentState = localStateStack.Pop();
			}
		}
		private CriteriaOperator ProcessConditionAndAggregatedExpression(AggregateOperand theOperand, MemberInfoCollection memberInfoCollection) {
			CriteriaOperator processedCondition = theOperand.Condition;
			try {
				// Only an aggregate over a named collection gets its condition patched with the
				// element class's criteria.
				bool needToPatchCondition = !ReferenceEquals(theOperand.CollectionProperty, null) && !string.IsNullOrEmpty(theOperand.CollectionProperty.PropertyName);
				processedCondition = ProcessConditionAndAggregatedExpression(theOperand, needToPatchCondition);
			}
			finally {
				// Pops once per path member, stopping if the stack runs empty, to drop the classes
				// PatchCriteriaByMemberInfoCollection pushed.
				if(memberInfoCollection != null) {
					for(int i = 0; i < memberInfoCollection.Count && stateStack.Count > 0; i++) {
						currentState = stateStack.Pop();
					}
				}
			}
			return processedCondition;
		}
		private CriteriaOperator ProcessConditionAndAggregatedExpression(IAggregateOperand theOperand, bool needToPatchCondition) {
			CriteriaOperator processedCondition = theOperand.Condition;
			if(!ReferenceEquals(processedCondition, null)) {
				processedCondition = Process(processedCondition);
			}
			if(!ReferenceEquals(theOperand.AggregatedExpression, null)) {
				// The result is discarded. The call only leaves the aggregated expression's member
				// criteria in storage, where the patch step below picks them up.
				Process(theOperand.AggregatedExpression);
			}
			if(needToPatchCondition) {
				processedCondition = PatchConditionWithCurrentStateExpression(processedCondition);
			}
			return processedCondition;
		}
		private bool IsSystemMemberInfoCollection(MemberInfoCollection memberInfoCollection, XPClassInfo baseState) {
			// Without a member path the base class decides. With a path, any one system member
			// marks the whole path as system.
			return (memberInfoCollection == null) ? SecurityContext.IsSystemClass(baseState) : memberInfoCollection.Any(mi => IsSystem(mi));
		}
		private static bool IsSystem(XPMemberInfo mi) {
			bool result = false;
			if(mi != null) {
				result |= SecurityContext.IsSystemProperty(mi);
				if(mi.Owner != null) {
					result |= SecurityContext.IsSystemClass(mi.Owner);
				}
			}
			return result;
		}
		private CriteriaOperator PatchCriteriaByMemberInfoCollection(StringBuilder currentPrefix, MemberInfoCollection memberInfoCollection, bool needToPushState) {
			Guard.ArgumentNotNull(memberInfoCollection, "memberInfoCollection");
			CriteriaOperator patchedCriteriaOperator = null;
			XPClassInfo classInfo = currentState;
			// Walks the path one member at a time. classInfo owns the current member and
			// currentPrefix holds the path walked so far. For "Owner.Name" on C, Owner's criteria
			// in C is used as is; the prefix then becomes "Owner." and Name's criteria in Owner's
			// class is re-rooted with it before being ANDed in.
			for(int i = 0; i < memberInfoCollection.Count; i++) {
				XPMemberInfo root = memberInfoCollection[i];
				if(needToPushState) {
					stateStack.Push(classInfo);
				}
				// A system class or member ends the walk, drops the criteria pending for
				// currentState and returns only what was gathered before it.
				if(SecurityContext.IsSystemClass(classInfo) || SecurityContext.IsSystemProperty(root)) {
					securityCriteriaStorage.ClearExpression(currentState);
					break;
				}
				patchedCriteriaOperator = PatchCriteriaByMemberInfo(currentPrefix, patchedCriteriaOperator, classInfo, root);
				if(i < memberInfoCollection.Count - 1) {
					classInfo = root.ReferenceType;
					// Every member except the last must be a reference so that the next member can
					// be looked up in its class. Otherwise the path is invalid.
					if(root.ReferenceType == null) {
						throw new InvalidPropertyPathException(string.Format("A reference property is expected in criteria, but the '{0}' member is not of a reference type.",
							(root.MemberType.FullName + '.' + root.Name)));
					}
					currentPrefix.Append(memberInfoCollection[i].Name + '.');
				}
			}
			return patchedCriteriaOperator;
		}
		private CriteriaOperator PatchCriteriaByMemberInfo(StringBuilder currentPrefix, CriteriaOperator patchedCriteriaOperator, XPClassInfo currentClassInfo, XPMemberInfo memberInfo) {
			CriteriaOperator criteriaForPatch;
			if(TryGetMemberCriteria(currentClassInfo, memberInfo, out criteriaForPatch)) {
				// A rule's criteria is written relative to the member's own class. On a nested
				// class it is rewritten to start from the outer path.
				if(currentPrefix.Length != 0) {
					criteriaForPatch = TopLevelPropertiesPrefixer.PatchAliasPrefix(currentPrefix.ToString(), criteriaForPatch);
				}
				patchedCriteriaOperator &= criteriaForPatch;
			}
			return patchedCriteriaOperator;
		}
		private MemberInfoCollection CreateMemberInfoCollection(string propertyName) {
			MemberInfoCollection res = null;
			// A null or empty name gives null rather than an empty collection. A non-empty name
			// that matches no member throws.
			if(!string.IsNullOrEmpty(propertyName)) {
				res = new MemberInfoCollection(currentState, propertyName, true);
				if(res.Count == 0) {
					throw new InvalidPropertyPathException(string.Format("Could not found {0} member name in {1} class", propertyName, currentState.FullName));
				}
			}
			return res;
		}
		private StringBuilder GetParentOperatorPrefix(string propertyName, Stack<XPClassInfo> localStateStack) {
			StringBuilder builder = new StringBuilder();
			string propertyNameWithoutPrefix = propertyName;
			while(propertyNameWithoutPrefix.StartsWith(parentOperatorPrefix)) {
				// More "^." steps than enclosing classes cannot be resolved, so this throws
				// InvalidOperationException.
				if(stateStack.Count == 0) {
					throw new InvalidOperationException(parentOperatorPrefix);
				}
				localStateStack.Push(currentState);
				currentState = stateStack.Pop();
				propertyNameWithoutPrefix = propertyNameWithoutPrefix.Substring(2);
				builder.Append(parentOperatorPrefix);
			}
			return builder;
		}
		private CriteriaOperator PatchCriteriaFromStorage(CriteriaOperator criteriaOperator) {
			// Clearing after use means each pending criteria is applied once, at the innermost
			// group, aggregate, join or top level that consumes it.
			CriteriaOperator result = criteriaOperator & securityCriteriaStorage.GetExpression(currentState);
			securityCriteriaStorage.ClearExpression(currentState);
			return result;
		}
		private bool TryGetMemberCriteria(XPClassInfo currentClassInfo, XPMemberInfo mi, out CriteriaOperator expression) {
			bool result = false;
			expression = null;
			ISecurityRule rule = securityContext.SecurityRuleProvider.GetRule(currentClassInfo);
			if(rule != null && securityContext.GetSelectMemberExpression(rule, currentClassInfo, mi, out expression)) {
				result = true;
				FunctionOperator fOp = expression as FunctionOperator;
				// For an Iif expression only its first operand, the condition, is kept as the
				// filter. Any other member expression is replaced by
				// CriteriaHelper.CriteriaOperatorFalseCriteria.
				if(!ReferenceEquals(fOp, null) && fOp.OperatorType == FunctionOperatorType.Iif) {
					expression = fOp.Operands[0];
				} else {
					expression = CriteriaHelper.CriteriaOperatorFalseCriteria;
				}
			}
			return result;
		}
		private bool TryGetObjectCriteria(XPClassInfo currentClassInfo, out CriteriaOperator expression) {
			bool result = false;
			expression = null;
			ISecurityRule rule = securityContext.SecurityRuleProvider.GetRule(currentClassInfo);
            // The class's object-level select filter, applied when a join or collection condition
            // brings its objects in.
            if(rule != null && rule.GetSelectFilterCriteria(securityContext, currentClassInfo, out expression)) {
                result = true;
            }
            return result;
		}
	}
	/// <summary>
	/// Re-roots criteria that was written relative to a nested class so it reads from the outer
	/// object through Prefix, a dotted path such as "Owner.".
	/// </summary>
	class TopLevelPropertiesPrefixer : ClientCriteriaVisitorBase {
		protected readonly string Prefix;
		/// <summary>
		/// Aggregate and join nesting depth: collection-path parts for aggregates, one per join.
		/// </summary>
		private int inAggregateOperand = 0;
		/// <summary>
		/// How many depth parts came from prefixing collection paths. Properties that point back to
		/// the top level need this many extra "^." steps.
		/// </summary>
		private int patchedLevels = 0;
		private TopLevelPropertiesPrefixer(string prefix) {
			Prefix = prefix;
		}
		private static CriteriaOperator GetPrefixed(string prefix, CriteriaOperator criteriaOperator) {
			// A fresh instance per call, so both counters start at zero.
			return new TopLevelPropertiesPrefixer(prefix).Process(criteriaOperator);
		}
		protected override CriteriaOperator Visit(OperandProperty theOperand) {
			// With a dotted prefix, a this-reference becomes the prefix path itself: prefix
			// "Owner." turns it into "Owner".
			bool parentAlias = (!string.IsNullOrEmpty(Prefix) && Prefix[Prefix.Length - 1] == '.');
			if(inAggregateOperand == 0) {
				if(parentAlias && EvaluatorProperty.GetIsThisProperty(theOperand.PropertyName)) {
					return new OperandProperty(Prefix.Remove(Prefix.Length - 1));
				}
				return new OperandProperty(Prefix + theOperand.PropertyName);
			}
			// Inside nesting, only properties whose "^." steps reach the top level are re-rooted.
			// The others refer to collection or join elements and stay as they are.
			int extra = 0;
			string propertyName = theOperand.PropertyName;
			while(propertyName.StartsWith("^.")) {
				extra++;
				propertyName = propertyName.Substring(2);
			}
			int patchedInAggregateLevels = extra + patchedLevels;
			// Example: prefix "Owner." with "Items[^.Status = 1]". Items becomes "Owner.Items",
			// giving depth 2 with one patched level. "^.Status" has extra 1, so 1 + 1 matches and
			// it becomes "^.^.Owner.Status". A plain "Price" inside gives 0 + 1 and is unchanged.
			if(inAggregateOperand == patchedInAggregateLevels) {
				StringBuilder newProperty = new StringBuilder();
				for(int i = 0; i < patchedInAggregateLevels; i++) {
					newProperty.Append("^.");
				}
				if(parentAlias && EvaluatorProperty.GetIsThisProperty(propertyName)) {
					newProperty.Append(Prefix, 0, Prefix.Length - 1);
				}
				else {
					newProperty.Append(Prefix);
					newProperty.Append(propertyName);
				}
				return new OperandProperty(newProperty.ToString());
			}
			return theOperand;
		}
		protected override CriteriaOperator Visit(AggregateOperand theOperand, bool processCollectionProperty) {
			// The collection property is visited at the outer depth first so it receives the
			// prefix. The cast expects the visit to return a property.
			OperandProperty collProp = (OperandProperty)Process(theOperand.CollectionProperty);
			int collPropOrgParts = MemberInfoCollection.GetSplitPartsCount(theOperand.CollectionProperty.PropertyName);
			int collPropNewParts = MemberInfoCollection.GetSplitPartsCount(collProp.PropertyName);
			inAggregateOperand += collPropNewParts;
			patchedLevels += collPropNewParts - collPropOrgParts;
			try {
				CriteriaOperator condition = Process(theOperand.Condition);
				CriteriaOperator aggregated = Process(theOperand.AggregatedExpression);
				if(ReferenceEquals(collProp, theOperand.CollectionProperty) &&
					ReferenceEquals(condition, theOperand.Condition) &&
					ReferenceEquals(aggregated, theOperand.AggregatedExpression)) {
					return theOperand;
				}
				return new AggregateOperand(collProp, aggregated, theOperand.AggregateType, condition);
			}
			finally {
				// Counters are restored even on exceptions, so sibling operands see the outer
				// depth again.
				patchedLevels -= (collPropNewParts - collPropOrgParts);
				inAggregateOperand -= collPropNewParts;
			}
		}
		protected override CriteriaOperator Visit(JoinOperand theOperand) {
			try {
				// A join adds one level. Inside it a plain property belongs to the joined class
				// and stays, while "^.X" reaches the top level and becomes "^." plus Prefix plus
				// X.
				inAggregateOperand++;
				return base.Visit(theOperand);
			}
			finally {
				inAggregateOperand--;
			}
		}
		public static CriteriaOperator PatchAliasPrefix(string persistentPrefix, CriteriaOperator criteriaOperator) {
			return GetPrefixed(persistentPrefix, criteriaOperator);
		}
	}
}
