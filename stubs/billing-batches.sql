-- Stand-in for the hospital's billing side, which makes the claim batches and is not part of this code:
-- a few TPAs, insurers and customers, and batches over November and December 2026 in all three statuses,
-- each with its bills. The start command loads it into an empty database.
INSERT INTO INS_TPA VALUES
    ('TPA01', 'MedAssist TPA Services'),
    ('TPA02', 'HealthBridge Claims TPA'),
    ('TPA03', 'CareLink Administrators');

INSERT INTO INS_COMPANY VALUES
    ('INS01', 'National Health Insurance Co.'),
    ('INS02', 'Sunrise General Insurance'),
    ('INS03', 'Unity Mutual Assurance');

INSERT INTO CUSTOMER VALUES
    ('CU001', 'Apex Industries Ltd'),
    ('CU002', 'Greenfield Schools Trust'),
    ('CU003', 'Harbor Logistics Group');

INSERT INTO INS_SUBMISSION VALUES
    ('B2611001', '2026-11-03', 'TPA01', 'INS01', 'CU001', 'A'),
    ('B2611002', '2026-11-10', 'TPA02', 'INS02', 'CU002', 'A'),
    ('B2611003', '2026-11-17', 'TPA01', 'INS03', 'CU003', 'S'),
    ('B2611004', '2026-11-24', 'TPA03', 'INS01', 'CU002', 'S'),
    ('B2612001', '2026-12-01', 'TPA02', 'INS02', 'CU001', 'S'),
    ('B2612002', '2026-12-07', 'TPA01', 'INS01', 'CU003', 'N'),
    ('B2612003', '2026-12-10', 'TPA03', 'INS03', 'CU001', 'N'),
    ('B2612004', '2026-12-14', 'TPA02', 'INS01', 'CU002', 'N');

-- Batch ...n has n + 1 bills, dated every third day before the batch date.
INSERT INTO INS_SUBMISSION_BILL
SELECT s.INN_SUBNO, s.INN_SUBNO || '-' || n, s.INS_SUBDTE - 3 * n
FROM INS_SUBMISSION s, generate_series(1, 1 + right(s.INN_SUBNO, 1)::int) AS n;
